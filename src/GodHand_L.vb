''' <summary>
''' Checks an entered license code against mGodHAnd.EditionLicense. A match sets the flag, writes
''' the code to Secure.ini and closes the dialog with OK. A mismatch clears the flag and keeps the
''' dialog open for another try.
''' </summary>
Public Class GodHand_L

    'Secure.iniのパス (GodHand_A と同じファイル)
    Private AUCTIONINI As String

    ''' <summary>
    ''' EditionLicense と一致するコードだけが EditionLisenceFlg を True にし、Secure.ini の
    ''' SystemOption/LicenseCode に保存される。それ以外とキャンセルではフラグは False のまま。
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = mGodHAnd.EditionLicense Then
            mGodHAnd.EditionLisenceFlg = True
            AUCTIONINI = GodHand_A.GetAppPath() & "\system\Secure.ini"
            PutIni("SystemOption", "LicenseCode", TextBox1.Text, AUCTIONINI)
            ' Button2 closes without setting a result, so the caller can tell success apart from a
            ' cancel.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            mGodHAnd.EditionLisenceFlg = False
            Label2.Text = "ライセンスコードが正しくありません"
            ' The wrong code is selected, so the next keystrokes replace it.
            TextBox1.SelectAll()
            TextBox1.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close() '【ライセンス認証】をクローズ
    End Sub

End Class
