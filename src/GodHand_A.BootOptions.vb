' Applies the stored option strings to the main form's controls at start-up: window size and
' state, tray icon, toolbars, opacity, status label, tree lines, icon menu items, colours, fonts
' and the checked search menu items. FormBootSettingProc applies them all at once, while
' ListSetColorProc, SetStatusBarProc and SetListViewProc each reapply one part. MainToolHoseiFlg,
' TabToolHoseiFlg and StatusHoseiFlg record whether a height adjustment is already in place, so
' repeated calls do not stack it. Options are compared as strings such as "0", "1" or "True".
' CareerLoad fills the toolbar combo box from a text file.
Imports System.Web

Partial Public Class GodHand_A

#Region " Windows フォーム デザイナで生成されたコード "

    Inherits System.Windows.Forms.Form

#End Region

    Private Sub FormBootSettingProc()

        ' //////////////////////////////////////////////////////
        ' //// ウインドウ幅サイズ引継設定が有効な場合の処理 ////
        ' //////////////////////////////////////////////////////
        If LastSizeApply = "1" Then
            ' Both stored sizes must be non-empty before they are used; the strings are converted
            ' implicitly to the Integer width and height.
            If LastFormWidth <> "" And LastFormHeight <> "" Then
                Me.Width = LastFormWidth
                Me.Height = LastFormHeight
            End If
        End If
        ' //////////////////////////////////////////////////////
        ' //// ウインドウ幅サイズ引継設定が有効な場合の処理 ////
        ' //////////////////////////////////////////////////////

        ' ///////////////////////////////
        ' //// 起動時表示モード処理設定 /////
        ' ///////////////////////////////
        Select Case BootStyle
            ' Only "1" and "2" change the window state; any other value leaves it as it is.
            Case "1"
                Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Case "2"
                Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        End Select
        ' ///////////////////////////////
        ' //// 起動時表示モード処理設定 /////
        ' ///////////////////////////////

        ' /////////////////////////////
        ' //// タスクトレイ常駐OR処理 /////
        ' /////////////////////////////
        If TaskIconVisible = "0" Then
            ' Only "0" hides the tray icon; any other value, including an empty string, shows it.
            NotifyIcon1.Visible = False
        Else
            NotifyIcon1.Visible = True
        End If
        ' /////////////////////////////
        ' //// タスクトレイ常駐OR処理 /////
        ' /////////////////////////////

        ' ///////////////////////////////////////
        ' //// システムツールバー表示OR処理 /////
        ' ///////////////////////////////////////
        If SystemToolsBar = "0" Then
            Me.ToolStrip1.Visible = False

            ' MainToolHoseiFlg records that the split container has already gained 21 pixels for
            ' the hidden toolbar. Hiding twice adds them once: height 400 becomes 421 and the flag
            ' turns True, and a second call leaves 421. Showing the toolbar again takes 21 off
            ' only while the flag is True, giving back 400.
            If MainToolHoseiFlg = False Then
                Me.SplitContainer1.Height = Me.SplitContainer1.Height + 21
                MainToolHoseiFlg = True
            End If

            ' With the toolbar hidden, the container moves up from 45 to 25. It also gains 21
            ' pixels of height, so its bottom edge stays about where it was.
            Me.SplitContainer1.Top = 25
            Me.TreeView1.Top = 0
        Else
            Me.ToolStrip1.Visible = True

            If MainToolHoseiFlg = True Then
                Me.SplitContainer1.Height = Me.SplitContainer1.Height - 21
                MainToolHoseiFlg = False
            End If

            Me.SplitContainer1.Top = 45
            Me.TreeView1.Top = 2
        End If

        ' REGD20141218s
        If TabBrowserToolsBar = "0" Then
            Me.ToolStrip2.Visible = False
            Me.TabControl1.Top = 0

            ' TabToolHoseiFlg follows the same pattern as MainToolHoseiFlg, but with 25 pixels.
            ' The tab control moves from top 25 to 0 and grows by 25, so its bottom edge does not
            ' move.
            If TabToolHoseiFlg = False Then
                Me.TabControl1.Height = Me.TabControl1.Height + 25
                TabToolHoseiFlg = True
            End If

        Else
            Me.ToolStrip2.Visible = True
            Me.TabControl1.Top = 25

            If TabToolHoseiFlg = True Then
                Me.TabControl1.Height = Me.TabControl1.Height - 25
                TabToolHoseiFlg = False
            End If

        End If
        ' REGD20141218e

        ' /////////////////////////////////////////
        ' //// システムツールバー表示OR処理 /////
        ' /////////////////////////////////////////

        ' ////////////////////////////////////////
        ' //// フレンドリー透明化OR処理 /////
        ' ////////////////////////////////////////
        If AutoLoginFlg = "0" Then
            ' This whole block runs only when AutoLoginFlg is "0"; otherwise the form's opacity
            ' and the opacity menu checks are left as they are.
            If FormOpacity <> "0" Then

                Dim OpacityWork As Single

                ' FormOpacity is a transparency percentage, so "30" gives (100 - 30) / 100 = 0.7
                ' opacity. A non-numeric value makes CDbl throw.
                OpacityWork = (100 - CDbl(FormOpacity)) / 100

                Me.Opacity = OpacityWork
                CheckOffAll()

                ' A percentage not listed here, such as "20", still sets the opacity numerically
                ' but checks ToolStripMenuItem7, the same item used when the value is "0".
                Select Case FormOpacity
                    Case "5"
                        Me.ToolStripMenuItem15.Checked = True
                    Case "15"
                        Me.ToolStripMenuItem8.Checked = True
                    Case "30"
                        Me.ToolStripMenuItem9.Checked = True
                    Case "45"
                        Me.ToolStripMenuItem10.Checked = True
                    Case "60"
                        Me.ToolStripMenuItem11.Checked = True
                    Case "75"
                        Me.ToolStripMenuItem12.Checked = True
                    Case "90"
                        Me.ToolStripMenuItem13.Checked = True
                    Case "95"
                        Me.ToolStripMenuItem14.Checked = True
                    Case Else
                        Me.ToolStripMenuItem7.Checked = True
                End Select

            Else
                Me.Opacity = 1
                CheckOffAll()
                Me.ToolStripMenuItem7.Checked = True
            End If
        End If
        ' ////////////////////////////////////////
        ' //// フレンドリー透明化OR処理 /////
        ' ////////////////////////////////////////

        ' /////////////////////////////////
        ' //// ステータスバー表示OR処理 /////
        ' /////////////////////////////////
        If StatusPrint = "0" Then
            ' Any value other than "0" shows the status label.
            Me.ToolStripStatusLabel1.Visible = False
        Else
            Me.ToolStripStatusLabel1.Visible = True
        End If
        ' /////////////////////////////////
        ' //// ステータスバー表示OR処理 /////
        ' /////////////////////////////////

        ' /////////////////////////////////
        ' //// 点線表示OR処理 /////
        ' /////////////////////////////////
        If PrintNodeLine = "0" Then
            ' Root lines and node lines are switched together by this one option.
            TreeView1.ShowRootLines = False
            TreeView1.ShowLines = False
        Else
            TreeView1.ShowRootLines = True
            TreeView1.ShowLines = True
        End If
        ' /////////////////////////////////
        ' //// 点線表示OR処理 /////
        ' /////////////////////////////////

        ' /////////////////////////////////
        ' //// アイコン変換OR処理 /////
        ' /////////////////////////////////
        If IconChgEffect = "0" Then
            カテゴリアイコン変更IToolStripMenuItem.Visible = False
            ' "0" hides both icon-change menu items; any other value shows both.
            ToolStripMenuItem23.Visible = False
        Else
            カテゴリアイコン変更IToolStripMenuItem.Visible = True
            ToolStripMenuItem23.Visible = True
        End If
        ' /////////////////////////////////
        ' //// アイコン変換OR処理 /////
        ' /////////////////////////////////

        ' /////////////////////////////////
        ' //// カテゴリ背景色/文字色処理 /////
        ' /////////////////////////////////
        RGBCutData = Trim(BackColorRGB)
        ' Splits an "R,G,B" string at its first two commas. For example, "255, 128 ,0" gives R
        ' "255", G " 128 " and B "0", and Val ignores the surrounding spaces. If there is no
        ' comma, InStr returns 0 and Mid gets a length of -1, which throws.
        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)
        ' Color.FromArgb needs each component from 0 to 255; Val's Double result is converted
        ' implicitly, and an out-of-range value throws.
        TreeView1.BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        ' RGBCutData and RGBColorR, RGBColorG and RGBColorB are shared fields reused by every
        ' colour block, so each block must finish parsing before the next one starts.
        RGBCutData = ""

        RGBCutData = Trim(FontColorRGB)
        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)
        TreeView1.ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""
        ' Focus goes back to the tree once its colours are set.
        TreeView1.Focus()
        ' /////////////////////////////////
        ' //// カテゴリ背景色/文字色処理 /////
        ' /////////////////////////////////

        ' /////////////////////////////////
        ' //// オークション一覧背景色/文字色処理 /////
        ' /////////////////////////////////
        RGBCutData = Trim(ListBackColorRGB)
        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)
        ListView1.BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""

        RGBCutData = Trim(ListFontColorRGB)
        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)
        ListView1.ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""

        ' At this point RGBColorR, RGBColorG and RGBColorB still hold the list font colour just
        ' parsed. The loop reuses them to recolour rows that are already loaded, because an item's
        ' own ForeColor takes priority over the list's.
        Dim LCnt As Integer
        For LCnt = 0 To ListView1.Items.Count - 1
            ListView1.Items(LCnt).ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        Next
        ' /////////////////////////////////
        ' //// オークション一覧背景色/文字色処理 /////
        ' /////////////////////////////////

        ' /////////////////////////////////
        ' //// カテゴリフォント設定反映 /////
        ' /////////////////////////////////
        Dim TVFontSize As Single
        ' FontSize is converted implicitly to Single for the Font constructor.
        TVFontSize = FontSize

        ' The bold and italic options must equal exactly "True". Both flags together are combined
        ' with Or.
        If FontBold = "True" Then
            If FontItalic = "True" Then
                TreeView1.Font = New Font(FontType, TVFontSize, FontStyle.Bold Or FontStyle.Italic)
            Else
                TreeView1.Font = New Font(FontType, TVFontSize, FontStyle.Bold)
            End If
        Else
            If FontItalic = "True" Then
                TreeView1.Font = New Font(FontType, TVFontSize, FontStyle.Italic)
            Else
                TreeView1.Font = New Font(FontType, TVFontSize)
            End If
        End If

        ' /////////////////////////////////
        ' //// オークション一覧フォント設定反映 /////
        ' /////////////////////////////////
        Dim LVFontSize As Single
        LVFontSize = ListFontSize

        If ListFontBold = "True" Then
            If ListFontItalic = "True" Then
                ListView1.Font = New Font(ListFontType, LVFontSize, FontStyle.Bold Or FontStyle.Italic)
            Else
                ListView1.Font = New Font(ListFontType, LVFontSize, FontStyle.Bold)
            End If
        Else
            If ListFontItalic = "True" Then
                ListView1.Font = New Font(ListFontType, LVFontSize, FontStyle.Italic)
            Else
                ListView1.Font = New Font(ListFontType, LVFontSize)
            End If
        End If

        ' Values "0" to "6" each check a matching pair of sort-order items, one in each menu; any
        ' other value checks none. Nothing here unchecks the other items, so KensakuModeTypeClear
        ' is what resets all fourteen.
        Select Case SearchModeType
            Case "0"
                Yahooオークション標準HToolStripMenuItem.Checked = True
                Yahooオークション標準AToolStripMenuItem.Checked = True
            Case "1"
                残り時間が短い順BToolStripMenuItem.Checked = True
                残り時間が短い順BToolStripMenuItem1.Checked = True
            Case "2"
                残り時間が長い順CToolStripMenuItem.Checked = True
                残り時間が長い順CToolStripMenuItem1.Checked = True
            Case "3"
                現在価格が安い順DToolStripMenuItem.Checked = True
                現在価格が安い順DToolStripMenuItem1.Checked = True
            Case "4"
                現在価格が高い順EToolStripMenuItem.Checked = True
                現在価格が高い順EToolStripMenuItem1.Checked = True
            Case "5"
                入札件数が少ない順FToolStripMenuItem.Checked = True
                入札件数が少ない順FToolStripMenuItem1.Checked = True
            Case "6"
                入札件数が多い順GToolStripMenuItem.Checked = True
                入札件数が多い順GToolStripMenuItem1.Checked = True
        End Select

        ' Values "0" to "2" each check a matching pair of search-speed items;
        ' KensakuSpeedTypeClear unchecks all six.
        Select Case SearchSpeedPlus
            Case "0"
                標準検索HToolStripMenuItem.Checked = True
                標準モードで検索HToolStripMenuItem.Checked = True
            Case "1"
                簡易検索KToolStripMenuItem.Checked = True
                簡易モードで検索KToolStripMenuItem.Checked = True
            Case "2"
                神速モードで検索神速GToolStripMenuItem.Checked = True
                神速モードで検索神速GToolStripMenuItem1.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' Repeats only the list colour and font steps of FormBootSettingProc, so a list setting can be
    ''' reapplied without touching the window, toolbars or opacity.
    ''' </summary>
    Private Sub ListSetColorProc()

        TreeView1.Focus()

        RGBCutData = Trim(ListBackColorRGB)
        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)
        ListView1.BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""

        RGBCutData = Trim(ListFontColorRGB)
        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)
        ListView1.ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""

        Dim LCnt As Integer
        For LCnt = 0 To ListView1.Items.Count - 1
            ListView1.Items(LCnt).ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        Next

        ' /////////////////////////////////
        ' //// オークション一覧フォント設定反映 /////
        ' /////////////////////////////////
        Dim LVFontSize As Single
        LVFontSize = ListFontSize

        If ListFontBold = "True" Then
            If ListFontItalic = "True" Then
                ListView1.Font = New Font(ListFontType, LVFontSize, FontStyle.Bold Or FontStyle.Italic)
            Else
                ListView1.Font = New Font(ListFontType, LVFontSize, FontStyle.Bold)
            End If
        Else
            If ListFontItalic = "True" Then
                ListView1.Font = New Font(ListFontType, LVFontSize, FontStyle.Italic)
            Else
                ListView1.Font = New Font(ListFontType, LVFontSize)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unchecks all fourteen sort-order items in both menus, so that a single pair can be checked
    ''' afterwards.
    ''' </summary>
    Private Sub KensakuModeTypeClear()
        Yahooオークション標準HToolStripMenuItem.Checked = False
        Yahooオークション標準AToolStripMenuItem.Checked = False
        残り時間が短い順BToolStripMenuItem.Checked = False
        残り時間が短い順BToolStripMenuItem1.Checked = False
        残り時間が長い順CToolStripMenuItem.Checked = False
        残り時間が長い順CToolStripMenuItem1.Checked = False
        現在価格が安い順DToolStripMenuItem.Checked = False
        現在価格が安い順DToolStripMenuItem1.Checked = False
        現在価格が高い順EToolStripMenuItem.Checked = False
        現在価格が高い順EToolStripMenuItem1.Checked = False
        入札件数が少ない順FToolStripMenuItem.Checked = False
        入札件数が少ない順FToolStripMenuItem1.Checked = False
        入札件数が多い順GToolStripMenuItem.Checked = False
        入札件数が多い順GToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' Unchecks all six search-speed items, so that one pair can be checked afterwards; unlike the
    ''' sort-order clear, this is Public.
    ''' </summary>
    Public Sub KensakuSpeedTypeClear()
        標準検索HToolStripMenuItem.Checked = False
        標準モードで検索HToolStripMenuItem.Checked = False
        簡易検索KToolStripMenuItem.Checked = False
        簡易モードで検索KToolStripMenuItem.Checked = False
        神速モードで検索神速GToolStripMenuItem.Checked = False
        神速モードで検索神速GToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' StatusHoseiFlg marks that the split container has gained 22 pixels while the status strip is
    ''' hidden. Hiding from a False flag turns 400 into 422, and hiding again keeps 422. Showing
    ''' subtracts the 22 only when the flag is True.
    ''' </summary>
    Private Sub SetStatusBarProc()

        ' //////////////////////////////////
        ' //// ステータスバー表示オプション反映 ////
        ' //////////////////////////////////
        If StatusBarDisp = "1" Then
            If StatusHoseiFlg = True Then
                Me.SplitContainer1.Height = Me.SplitContainer1.Height - 22
                StatusHoseiFlg = False
            End If
            Me.StatusStrip1.Visible = True
        Else
            Me.StatusStrip1.Visible = False
            If StatusHoseiFlg = False Then
                Me.SplitContainer1.Height = Me.SplitContainer1.Height + 22
            End If
            StatusHoseiFlg = True

        End If
        ' //////////////////////////////////
        ' //// ステータスバー表示オプション反映 ////
        ' //////////////////////////////////
    End Sub

    Private Sub SetFormSizeProc()

    End Sub

    ''' <summary>
    ''' Only "1" turns the grid lines on; any other value turns them off.
    ''' </summary>
    Private Sub SetListViewProc()

        ' ///////////////////////////////////
        ' //// グリッドライン表示オプション反映 ////
        ' ///////////////////////////////////
        If DrawGrdLine = "1" Then
            ListView1.GridLines = True
        Else
            ListView1.GridLines = False
        End If
        ' ///////////////////////////////////
        ' //// グリッドライン表示オプション反映 ////
        ' ///////////////////////////////////

    End Sub

    Private Sub CareerLoad()
        Dim LoadLine As Object

        ' The folder path is joined directly to the file name, so INETRIREKI must end with a
        ' separator. File number 1 is fixed, so no other file may be open under that number, and
        ' FileOpen throws if the file is missing.
        FileOpen(1, INETRIREKI & "Career.dat", OpenMode.Input)
        Do Until EOF(1)
            ' Each line, including empty ones, is added after any items the combo box already
            ' holds; nothing is cleared first.
            LoadLine = LineInput(1)
            ToolStripComboBox1.Items.Add(LoadLine)
        Loop
        FileClose(1)
    End Sub

End Class
