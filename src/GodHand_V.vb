''' <summary>
''' Shows a topmost version window that sets Label2 to an edition line chosen by the shared
''' EditionMode and centres itself on the primary screen's working area when it loads. Button1
''' closes it, LinkLabel1 opens a mail link, and the shared GetAppPath returns the executing
''' assembly's folder.
''' </summary>
Public Class GodHand_V

    Private Sub GOdHand_V_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True

        Select Case EditionMode '神の手エディション情報
            Case 0 'FreeEdition
                Label2.Text = "Free Edition Ver.3.0.28"
            Case 1 'StandardEdition
                Label2.Text = "Standard Edition Ver.3.0.28"
            Case 2 'ProfessionalEdition
                Label2.Text = "Professional Edition Ver.3.0.28"
        End Select
        SetFormPoint() 'フォームセット位置

    End Sub

    Private Sub SetFormPoint()

        Dim ri As Rectangle = Screen.PrimaryScreen.WorkingArea 'フォームを中央に
        ' The / yields a Double that is rounded when stored in the Integer Left, so a 1920-wide
        ' area and a 400-wide form give 760.
        Me.Left = (ri.Width - Me.Width) / 2
        Me.Top = (ri.Height - Me.Height) / 2

    End Sub
    'アプリケーションのフォルダパスを返す関数
    Public Shared Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close() '【バージョン情報】をクローズ
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        Process.Start("mailto:author@mail.example") 'メールアドレスのハイパーﾘﾝｸ
    End Sub

End Class
