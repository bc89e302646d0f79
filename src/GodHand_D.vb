''' <summary>
''' On load, centers the form in the primary screen's working area and keeps it topmost. It also
''' colors the text of both tool strips from ForeRGBColorR, G and B, each read with Val and required
''' to be 0–255.
''' </summary>
Public Class GodHand_D

    Private Sub GodHand_D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFormPoint()


        ToolStrip1.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        ToolStrip2.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        Me.TopMost = True
    End Sub

    Private Sub SetFormPoint()
        Dim r As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Left = (r.Width - Me.Width) / 2
        Me.Top = (r.Height - Me.Height) / 2
    End Sub


End Class
