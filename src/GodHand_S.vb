' Sets up the system settings form when it loads. It picks the window title from EditionMode and
' colours the tool strip from stored RGB strings. It builds the paths of the user ID file, the ini
' file and the help page under the application folder, then calls the form setup steps in a fixed
' order, ending with SetMainIniProc and SetSystemInfoProc. SetSystemInfoProc fills three labels
' with the OS name, the primary screen size and the power line status. In edition 0 the form then
' disables CheckBox22 and marks its text as unsupported.
Partial Public Class GodHand_S
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents colorCombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents colorCombo3 As System.Windows.Forms.ComboBox
    Friend WithEvents colorCombo4 As System.Windows.Forms.ComboBox
    Friend WithEvents colorCombo5 As System.Windows.Forms.ComboBox
    Friend WithEvents colorCombo6 As System.Windows.Forms.ComboBox
    Friend WithEvents colorCombo7 As System.Windows.Forms.ComboBox

    'ヘルプファイルのパス
    Private HELPFILEPATH As String
    'インターネット使用者登録のパス
    Private INETUSERID As String
    Private AUCTIONINI As String

    'オプション

    'オプションフォームロード


    Private Sub GodHand_S_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        
        '版で代わる
        Select Case EditionMode
            ' Only the values 0, 1 and 2 change the caption. Any other EditionMode keeps the title
            ' set in the designer.
            Case 0
                Me.Text = "システム設定 - 【神の手 Auction for Yahoo! Free Edition】"
            Case 1
                Me.Text = "システム設定 - 【神の手 Auction for Yahoo! Standard Edition】"
            Case 2
                Me.Text = "システム設定 - 【神の手 Auction for Yahoo! Professional Edition】"
        End Select

        ' Val reads the leading number of each stored string, and a non-numeric string gives 0.
        ' CInt rounds it, so "127.6" gives 128. FromArgb throws ArgumentException if a component
        ' falls outside 0 to 255, which would abort the rest of the load.
        Me.ToolStrip1.ForeColor = System.Drawing.Color.FromArgb(CInt(Val(ForeRGBColorR)), CInt(Val(ForeRGBColorG)), CInt(Val(ForeRGBColorB)))

        'ActID.datのファイルパスを設定
        INETUSERID = GetAppPath() & "\system\ActID.dat"

        'Secure.iniのファイルパスを設定
        AUCTIONINI = GetAppPath() & "\system\Secure.ini"

        'HELPファイルパス設定
        HELPFILEPATH = GetAppPath() & "\system\help\SystemHelp.html"

        'フォームサイズを設定
        SetFormSize()

        'フォームの場所を設定
        SetFormPoint()

        '設定ツリーの場所を決定
        SettingTreeViewProc()

        '設定サンプル表示
        SettingSampleViewProc()

        'マーカー単位のサンプルリストビュー
        SettingSampleListViewProc()

        '表示フラグ設定（現在は全部表示しておく）
        PanelVisibleProc_1(True)

        'オーナー名コンボボックスを設定
        SetUserIDDrop()

        'カラー変更に使用するコンボボックスにカラーリストを設定
        SetColorCombo()

        '一覧表示フォント選択コンボボックスにフォント種類をセットする
        setfonttype()

        '現在の設定をフォームに設定
        SetMainIniProc()

        'システム情報の設定
        SetSystemInfoProc()

        ' This runs after the saved settings are applied. The suffix is appended to whatever text
        ' CheckBox22 has at that point, and the disabled state holds for edition 0.
        Select Case EditionMode
            Case 0
                CheckBox22.Enabled = False
                CheckBox22.Text &= "(FreeEditionは未対応です)"
        End Select

    End Sub

    ''' <summary>
    ''' Writes a human-readable OS name, the resolution and the AC/battery state into Label42,
    ''' Label44 and Label47.
    ''' </summary>
    Private Sub SetSystemInfoProc()

        Dim osInfo As System.OperatingSystem = System.Environment.OSVersion
        'OS種類の表示
        Select Case osInfo.Platform
            ' Version numbers that match no case below leave Label42 with its designer text and
            ' never fall back to the unknown message.
            Case System.PlatformID.Win32Windows
                If osInfo.Version.Major >= 4 Then
                    Select Case osInfo.Version.Minor
                        Case 0
                            Label42.Text = ": Windows 95"
                        Case 10
                            Label42.Text = ": Windows 98"
                        Case 90
                            Label42.Text = ": Windows Me"
                    End Select
                End If
            Case System.PlatformID.Win32NT
                ' Only NT versions up to 6.0 are named. For example, 6.1 enters Case 6, fails the
                ' minor test and sets nothing, and major 10 matches no case at all.
                Select Case osInfo.Version.Major
                    Case 3
                        Select Case osInfo.Version.Minor
                            Case 0
                                Label42.Text = ": Windows NT 3"
                            Case 1
                                Label42.Text = ": Windows NT 3.1"
                            Case 5
                                Label42.Text = ": Windows NT 3.5"
                            Case 51
                                Label42.Text = ": Windows NT 3.51"
                        End Select
                    Case 4
                        If osInfo.Version.Minor = 0 Then
                            Label42.Text = ": Windows NT 4.0"
                        End If
                    Case 5
                        If osInfo.Version.Minor = 0 Then
                            Label42.Text = ": Windows 2000"
                        ElseIf osInfo.Version.Minor = 1 Then
                            Label42.Text = ": Windows XP"
                        End If
                    Case 6
                        If osInfo.Version.Minor = 0 Then
                            Label42.Text = ": Windows Vista"
                        End If

                End Select
            Case System.PlatformID.Win32S
                Label42.Text = ": Win32s"
            ' Platforms other than the three Win32 families shown, such as Unix, fall here.
            Case Else
                Label42.Text = ": 不明"
        End Select
        '画面解像度
        Dim screenHeight As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Dim screenWidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        ' Height is written before width, so a 1920 by 1080 primary screen shows ": 1080 * 1920
        ' Pixel".
        Label44.Text = ": " & screenHeight & " * " & screenWidth & " Pixel"
        '電源状況
        ' Mono has no power status (NotImplementedException, which would end the program): unknown then.
        Dim pLine As PowerLineStatus = PowerLineStatus.Unknown
        Try
            pLine = System.Windows.Forms.SystemInformation.PowerStatus.PowerLineStatus
        Catch ex As NotImplementedException
        End Try
        ' pLine stays Unknown when the power query throws, so that path shows the unknown-status
        ' text.
        Select Case pLine
            Case PowerLineStatus.Online
                Label47.Text = ": AC電源に接続されています"
            Case PowerLineStatus.Offline
                Label47.Text = ": バッテリーを使用しています"
            Case PowerLineStatus.Unknown
                Label47.Text = ": 電源ステータスは不明です"
        End Select


    End Sub

End Class
