' The shortcut reference and the licence check on the shared main window.
Public Class DialogsTest

    <Fact>
    Public Sub ShortcutReferenceListsTheMenusKeys()
        Dim main As GodHand_A = MainWindow.Open()
        Ui.Run(Sub()
                   ' The click and the Application.OpenForms lookup happen in the same Ui.Run
                   ' call.
                   main.ショートカットリファレンスToolStripMenuItem.PerformClick()
                   Dim h As Form = Application.OpenForms("GodHand_H2")
                   Try
                       Assert.True(h.Visible AndAlso h.TopMost)
                       Dim listed As New List(Of Keys)
                       ' Each row's Tag holds a Keys value, and these values are collected for the
                       ' check below.
                       For Each item As ListViewItem In CType(h, GodHand_H2).ListView1.Items
                           listed.Add(item.Tag)
                       Next
                       ' Every non-public ToolStripMenuItem field of GodHand_A that has a shortcut
                       ' must be listed; menu items without a shortcut are skipped.
                       For Each f As Reflection.FieldInfo In GetType(GodHand_A).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                           Dim m As ToolStripMenuItem = TryCast(f.GetValue(main), ToolStripMenuItem)
                           If m IsNot Nothing AndAlso m.ShortcutKeys <> Keys.None Then Assert.Contains(m.ShortcutKeys, listed)
                       Next
                   Finally
                       h.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LicenceOnlyTheEditionCodePasses()
        Dim main As GodHand_A = MainWindow.Open()
        ' The shipped free edition opened the main window without asking.
        Assert.Equal(0, mGodHAnd.EditionMode)
        ' The licence form was never created.
        Assert.Null(Global.WindowsApplication1.My.MyProject.Forms.m_GodHand_L)
        Dim ini As String = GodHand_A.GetAppPath() & "\system\Secure.ini"
        Try
            ' Three codes are tried: an empty one, a well-formed wrong one, and the edition's own
            ' code.
            For Each code As String In {"", "1234-5678-9012-3456", mGodHAnd.EditionLicense}
                ' The flag is reset on each pass so that a success cannot carry into the next
                ' code.
                mGodHAnd.EditionLisenceFlg = False
                ' The handler is registered before ShowDialog, because ShowDialog blocks. If
                ' Button1 leaves the form open, Button2 closes it.
                Ui.WhenOpen("GodHand_L", Sub(f)
                                             Dim l As GodHand_L = f
                                             l.TextBox1.Text = code
                                             l.Button1.PerformClick()
                                             If l.Visible Then l.Button2.PerformClick()
                                         End Sub)
                ' As the start of a paid edition shows it.
                Ui.Run(Sub()
                           Dim l As New GodHand_L
                           l.ShowDialog(main)
                           l.Dispose()
                       End Sub)
                ' Only an exact match with EditionLicense should set the flag and store the code;
                ' otherwise the key reads as the default "none".
                Dim passed As Boolean = code = mGodHAnd.EditionLicense
                Assert.Equal(passed, mGodHAnd.EditionLisenceFlg)
                Assert.Equal(If(passed, code, "none"), GetIni("SystemOption", "LicenseCode", "none", ini))
            Next
        Finally
            mGodHAnd.EditionLisenceFlg = False
            ' Passing Nothing as the value clears LicenseCode so that later runs start without a
            ' stored code.
            PutIni("SystemOption", "LicenseCode", Nothing, ini)
        End Try
    End Sub
End Class
