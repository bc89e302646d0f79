''' <summary>
''' 進捗ウィンドウ。呼び出し側が Text、Opacity、ProgressBar1 の Maximum と Value を設定して Show/Close する。
''' </summary>
Public Class GodHand_B

End Class
