''' <summary>
''' On load, centers the form in the primary screen's working area and keeps it topmost; for
''' example, a 400-pixel form on a 1920-pixel area gets Left 760. Button1 closes it.
''' </summary>
Public Class GodHand_E

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub SetFormPoint()
        Dim r As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Left = (r.Width - Me.Width) / 2
        Me.Top = (r.Height - Me.Height) / 2
    End Sub

    Private Sub GodHand_E_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFormPoint()
        Me.TopMost = True
    End Sub
End Class
