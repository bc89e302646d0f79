' Opens the program's main window once, as Application.Run does with its default instance.
Public Module MainWindow
    Private opened As Boolean

    Public Function Open() As GodHand_A
        If Not opened Then
            Ui.Run(Sub() Global.WindowsApplication1.My.MyProject.Forms.GodHand_A.Show())
            opened = True
        End If
        Dim f As GodHand_A = Ui.Get(Function() Global.WindowsApplication1.My.MyProject.Forms.GodHand_A)
        Ui.WaitFor(Function() f.TreeView1.Enabled AndAlso f.TreeView1.Nodes.Count > 0)
        Return f
    End Function
End Module
