Imports Microsoft.Win32
Imports System.Drawing.Text
Imports System.Drawing.Imaging

Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

End Class
