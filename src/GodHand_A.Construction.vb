' Builds the form with InitializeComponent, disposes its designer components, and declares the web
' client, counters and category array that the class's other partial code shares.
Partial Public Class GodHand_A
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化するコードを InitializeComponent() 呼び出しの後ろに追加してください。

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。

#End Region

    Dim WithEvents _WebClient As New System.Net.WebClient()

    Private GlobalTabIndex As Integer = 0
    Private WebMaxPage As Integer = 1000

    ''' <summary>
    ''' The bound is an upper index, so this holds 1001 entries (0 to 1000); WebMaxPage must stay
    ''' declared above, since field initializers run in order.
    ''' </summary>
    Private CateList(WebMaxPage) As mGodHAnd.CategoryList

    Private FirstViewFlg As Integer = 1
    Private intPrevSortColumn As Integer = -1

End Class
