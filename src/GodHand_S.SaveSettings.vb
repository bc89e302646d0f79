Imports System.Windows
Imports System
Imports System.Threading
Imports System.Runtime.Remoting.Messaging
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Web
Imports System.Windows.Forms

Partial Public Class GodHand_S
    Inherits System.Windows.Forms.Form

#Region "Option設定する"

    ''' <summary>
    ''' Clicking this toolbar button is the only shown path that saves the dialog; the whole save
    ''' runs synchronously and ends by closing the form.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        UpdateIniSettingProc()
    End Sub

    ''' <summary>
    ''' Reads every control on the options form into the shared setting fields, then writes each
    ''' field to AUCTIONINI through PutIni, grouped by section. Each group is read before it is
    ''' written, and one section can be written from several groups. A Select Case that matches no
    ''' case leaves its field as it was, so an unselected combo (index -1) saves whatever value the
    ''' field already held.
    ''' </summary>
    Private Sub UpdateIniSettingProc()

        ' These working strings receive Single, Boolean and Integer values through implicit
        ' conversion, so the INI gets their default text forms, such as "True" or "9.75".
        Dim Wrk_FontName As String = ""
        Dim Wrk_Fontsize As String = ""
        Dim Wrk_Bold As String = ""
        Dim Wrk_Italic As String = ""
        Dim Wrk_RGB As String = ""
        Dim Wrk_Combo As String = ""
        Dim Wrk_Color2 As String = ""
        Dim Wrk_Combo2 As String = ""
        Dim Wrk_TreeIcon As String = ""

        '表示設定情報をレジストリに設定（INIファイル）
        If (CheckBox1.Checked = True) Then
            ' Each check box below is stored as a "1"/"0" flag string rather than a Boolean, and
            ' most write "1" when checked.
            LastSizeApply = "1"
        Else
            LastSizeApply = "0"
        End If

        If (CheckBox2.Checked = True) Then
            TaskIconVisible = "1"
        Else
            TaskIconVisible = "0"
        End If

        If (CheckBox3.Checked = True) Then
            ShortCutPopup = "1"
        Else
            ShortCutPopup = "0"
        End If


        ' CheckBox4 wins over CheckBox5, and the CheckedChanged handlers further down keep at most
        ' one of them checked, so the outcomes are: CheckBox4 checked gives "1", CheckBox5 checked
        ' gives "2", neither gives "0".
        If (CheckBox4.Checked = True) Then
            BootStyle = "1"
        Else
            If (CheckBox5.Checked = True) Then
                BootStyle = "2"
            Else
                BootStyle = "0"
            End If
        End If

        If (CheckBox6.Checked = True) Then
            StatusBarDisp = "1"
        Else
            StatusBarDisp = "0"
        End If

        ' Keeps the trimmed text before the first "%", so "80%" gives "80". The text must contain
        ' "%": with none, InStr returns 0 and Mid is asked for a length of -1, which raises an
        ' exception before any key is written.
        FormOpacity = Mid(Trim(ComboBox1.Text), 1, InStr(Trim(ComboBox1.Text), "%") - 1)

        If (CheckBox7.Checked = True) Then
            SystemToolsBar = "1"
        Else
            SystemToolsBar = "0"
        End If

        If (CheckBox8.Checked = True) Then
            TabBrowserToolsBar = "1"
        Else
            TabBrowserToolsBar = "0"
        End If

        '共用設定ファイル
        PutIni("SystemOption", "LastSizeApply", LastSizeApply, AUCTIONINI)
        ' Width and height come from the GodHand_A form's current size, not from this dialog.
        PutIni("SystemOption", "FormWidth", CStr(GodHand_A.Width), AUCTIONINI)
        PutIni("SystemOption", "FormHeight", CStr(GodHand_A.Height), AUCTIONINI)
        PutIni("SystemOption", "TaskIcon", TaskIconVisible, AUCTIONINI)
        PutIni("SystemOption", "ShortPop", ShortCutPopup, AUCTIONINI)
        PutIni("SystemOption", "BootStyle", BootStyle, AUCTIONINI)
        PutIni("SystemOption", "StatusBar", StatusBarDisp, AUCTIONINI)
        PutIni("SystemOption", "FormOpacity", FormOpacity, AUCTIONINI)
        PutIni("SystemOption", "SystemToolsBar", SystemToolsBar, AUCTIONINI)
        PutIni("SystemOption", "TabBrowserToolsBar", TabBrowserToolsBar, AUCTIONINI)


        'ブラウザー設定タブ
        DefaultBrowser = ComboBox7.SelectedIndex

        ' Index n maps to (n + 1) × 10 as text, so index 2 gives "30" and index 9 gives "100"; any
        ' other index leaves AccessTimeOut unchanged.
        Select Case ComboBox8.SelectedIndex
            Case 0
                AccessTimeOut = "10"
            Case 1
                AccessTimeOut = "20"
            Case 2
                AccessTimeOut = "30"
            Case 3
                AccessTimeOut = "40"
            Case 4
                AccessTimeOut = "50"
            Case 5
                AccessTimeOut = "60"
            Case 6
                AccessTimeOut = "70"
            Case 7
                AccessTimeOut = "80"
            Case 8
                AccessTimeOut = "90"
            Case 9
                AccessTimeOut = "100"
        End Select


        ConnectType = ComboBox9.SelectedIndex
        ' Trimmed, and a blank entry falls back to HELPFILEPATH, so an empty start URL is never
        ' written.
        FirstAccessURL = Trim(TextBox1.Text)
        If FirstAccessURL = "" Then
            FirstAccessURL = HELPFILEPATH
        End If
        ' This flag and StatusPrint, like the other browser flags, store "1" when checked.
        If CheckBox20.Checked = True Then
            AccessProgress = "1"
        Else
            AccessProgress = "0"
        End If

        If CheckBox21.Checked = True Then
            StatusPrint = "1"
        Else
            StatusPrint = "0"
        End If


        ' SelectedIndex is stored directly as the key value, so its meaning depends on the combo's
        ' item order; the same holds for DefaultBrowser and ConnectType above.
        BrowserTabText = ComboBox10.SelectedIndex
        If CheckBox23.Checked = True Then
            UserAgent = "1"
        Else
            UserAgent = "0"
        End If

        'ブラウザー設定
        PutIni("Browser", "DefaultBrowser", DefaultBrowser, AUCTIONINI)
        ' The Browser keys are written only after all browser controls are read; an unmatched
        ' ComboBox8 index writes whatever AccessTimeOut already held.
        PutIni("Browser", "Timeout", AccessTimeOut, AUCTIONINI)
        PutIni("Browser", "ConnectType", ConnectType, AUCTIONINI)
        PutIni("Browser", "FirststageURL", FirstAccessURL, AUCTIONINI)
        PutIni("Browser", "AccessProgress", AccessProgress, AUCTIONINI)
        PutIni("Browser", "StatusPrint", StatusPrint, AUCTIONINI)
        PutIni("Browser", "TabCaption", BrowserTabText, AUCTIONINI)
        PutIni("Browser", "UserAgent", UserAgent, AUCTIONINI)

        'カテゴリー検索タブ
        '起動時カテゴリー取得
        If CheckBox16.Checked = True Then
            BootCateAcquire = "1"
        Else
            BootCateAcquire = "0"
        End If

        ' Steps of 5 from 10 to 50 for indexes 0 to 8, then steps of 10 up to 100 for indexes 9 to
        ' 13; for example, index 10 gives 70. CInt turns each literal into the Integer that
        ' LoadLogCnt holds.
        Select Case ComboBox2.SelectedIndex
            Case 0
                LoadLogCnt = CInt("10")
            Case 1
                LoadLogCnt = CInt("15")
            Case 2
                LoadLogCnt = CInt("20")
            Case 3
                LoadLogCnt = CInt("25")
            Case 4
                LoadLogCnt = CInt("30")
            Case 5
                LoadLogCnt = CInt("35")
            Case 6
                LoadLogCnt = CInt("40")
            Case 7
                LoadLogCnt = CInt("45")
            Case 8
                LoadLogCnt = CInt("50")
            Case 9
                LoadLogCnt = CInt("60")
            Case 10
                LoadLogCnt = CInt("70")
            Case 11
                LoadLogCnt = CInt("80")
            Case 12
                LoadLogCnt = CInt("90")
            Case 13
                LoadLogCnt = CInt("100")
        End Select


        '検索中キャンセル使用
        If (CheckBox9.Checked = True) Then
            CancelAvailable = "1"
        Else
            CancelAvailable = "0"
        End If

        '全カテゴリー検索
        If (CheckBox10.Checked = True) Then
            SearchAllEnabled = "1"
        Else
            SearchAllEnabled = "0"
        End If

        'ステータス表示
        If (CheckBox11.Checked = True) Then
            SearchStatus = "1"
        Else
            SearchStatus = "0"
        End If
        '検索失敗
        If (CheckBox12.Checked = True) Then
            ' These three pop flags are stored inverted: a checked box writes "0" and an unchecked
            ' one "1", so code reading SearchFailurePop, SearchCompletPop and SearchCancelPop must
            ' expect that polarity.
            SearchFailurePop = "0"
        Else
            SearchFailurePop = "1"
        End If
        '検索完了
        If (CheckBox13.Checked = True) Then
            SearchEndPop = "0"
        Else
            SearchEndPop = "1"
        End If
        '検索後キャンセル
        If (CheckBox14.Checked = True) Then
            SearchCancelPop = "0"
        Else
            SearchCancelPop = "1"
        End If


        'カテゴリー取得設定
        PutIni("SearchCategory", "BootCategoryAcquire", BootCateAcquire, AUCTIONINI)
        ' The log count is written under "SystemOption", even though it is gathered with the
        ' category-search values, and is converted with CStr because LoadLogCnt is numeric.
        PutIni("SystemOption", "PreservationLog", CStr(LoadLogCnt), AUCTIONINI)
        PutIni("SearchCategory", "CancelAvailable", CancelAvailable, AUCTIONINI)
        PutIni("SearchCategory", "AllEnabled", SearchAllEnabled, AUCTIONINI)
        PutIni("SearchCategory", "SearchStatus", SearchStatus, AUCTIONINI)
        PutIni("SearchCategory", "SearchFailurePop", SearchFailurePop, AUCTIONINI)
        PutIni("SearchCategory", "SearchCompletPop", SearchEndPop, AUCTIONINI)
        PutIni("SearchCategory", "SearchCancelPop", SearchCancelPop, AUCTIONINI)

        'オートログイン設定
        Dim IDdata As String = ""
        Dim Pasdata As String = ""

        ' Cleared first, so that when auto-login is off the saved LoginCMB is an empty string
        ' rather than the last selected index.
        AutoLoginCMB = ""

        If CheckBox22.Checked = True Then

            AutoLoginFlg = "1"
            ' The selected index is converted to text by the assignment.
            AutoLoginCMB = ComboBox3.SelectedIndex
            If Not Trim(ComboBox3.Text) = "" Then
                ' The combo text is expected as "ID/rest": the ID is everything before the first
                ' "/", and the part after it goes through UnprotectPass before being stored. For
                ' example, "user/abc" gives the ID "user" and passes "abc". A non-blank text
                ' without "/" makes Mid receive a length of -1 and throws.
                IDdata = Mid(Trim(ComboBox3.Text), 1, InStr(Trim(ComboBox3.Text), "/") - 1)
                Pasdata = UnprotectPass(Mid(Trim(ComboBox3.Text), InStr(Trim(ComboBox3.Text), "/") + 1))
            End If
        Else
            ' With auto-login off, IDdata and Pasdata stay empty, so the UserID and PassWD keys
            ' are overwritten with empty strings.
            AutoLoginFlg = "0"

        End If

        '検索項目
        'タイムアウト
        Select Case ComboBox4.SelectedIndex
            ' Same mapping as the browser timeout: index n gives (n + 1) × 10, and an unmatched
            ' index keeps the previous value.
            Case 0
                SearchTimeout = "10"
            Case 1
                SearchTimeout = "20"
            Case 2
                SearchTimeout = "30"
            Case 3
                SearchTimeout = "40"
            Case 4
                SearchTimeout = "50"
            Case 5
                SearchTimeout = "60"
            Case 6
                SearchTimeout = "70"
            Case 7
                SearchTimeout = "80"
            Case 8
                SearchTimeout = "90"
            Case 9
                SearchTimeout = "100"
        End Select

        '検索完了表示時間
        Select Case ComboBox5.SelectedIndex
            ' Index n stores the Integer n + 1, from 1 to 10; CancelPopTimer below uses the same
            ' mapping.
            Case 0
                CompletPopTimer = 1
            Case 1
                CompletPopTimer = 2
            Case 2
                CompletPopTimer = 3
            Case 3
                CompletPopTimer = 4
            Case 4
                CompletPopTimer = 5
            Case 5
                CompletPopTimer = 6
            Case 6
                CompletPopTimer = 7
            Case 7
                CompletPopTimer = 8
            Case 8
                CompletPopTimer = 9
            Case 9
                CompletPopTimer = 10

        End Select

        '検索後キャンセル画面表示時間
        Select Case ComboBox6.SelectedIndex
            Case 0
                CancelPopTimer = 1
            Case 1
                CancelPopTimer = 2
            Case 2
                CancelPopTimer = 3
            Case 3
                CancelPopTimer = 4
            Case 4
                CancelPopTimer = 5
            Case 5
                CancelPopTimer = 6
            Case 6
                CancelPopTimer = 7
            Case 7
                CancelPopTimer = 8
            Case 8
                CancelPopTimer = 9
            Case 9
                CancelPopTimer = 10

        End Select

        'ステージ変更時に割り込み有
        If (CheckBox15.Checked = True) Then
            ChangeStageMsg = "1"
        Else
            ChangeStageMsg = "0"
        End If

        '日付ソート時に確認メッセージ表示
        If (CheckBox17.Checked = True) Then
            DateSorting = "1"
        Else
            DateSorting = "0"
        End If
        '全検索時に確認メッセージ
        If (CheckBox18.Checked = True) Then
            AllSearchMsg = "1"
        Else
            AllSearchMsg = "0"
        End If
        'Escキーでテーブル表示中を中断
        If (CheckBox19.Checked = True) Then
            EscapeCancel = "1"
        Else
            EscapeCancel = "0"
        End If

        'オートログイン
        PutIni("AutoLogin", "AutoLoginFlg", AutoLoginFlg, AUCTIONINI)
        ' IDdata and Pasdata hold what was split from ComboBox3 above, or empty strings when
        ' auto-login is off.
        PutIni("AutoLogin", "UserID", IDdata, AUCTIONINI)
        PutIni("AutoLogin", "PassWD", Pasdata, AUCTIONINI)
        PutIni("AutoLogin", "LoginCMB", AutoLoginCMB, AUCTIONINI)


        '検索詳細
        PutIni("SearchCategory", "SearchTimeout", SearchTimeout, AUCTIONINI)
        ' These two Integer fields are converted explicitly with CStr, unlike the string flags
        ' around them.
        PutIni("SearchCategory", "CompletPopTimer", CStr(CompletPopTimer), AUCTIONINI)
        PutIni("SearchCategory", "CancelPopTimer", CStr(CancelPopTimer), AUCTIONINI)
        PutIni("SearchCategory", "ChangeStageMsg", ChangeStageMsg, AUCTIONINI)
        PutIni("SearchCategory", "DateSorting", DateSorting, AUCTIONINI)
        PutIni("SearchCategory", "AllSearchMsg", AllSearchMsg, AUCTIONINI)
        PutIni("SearchCategory", "EscapeCancel", EscapeCancel, AUCTIONINI)

        'TreeView設定
        If CheckBox28.Checked = True Then
            ' The tree view flags from CheckBox24 to CheckBox30 follow the plain rule of "1" when
            ' checked and "0" when not.
            PrintNodeLine = "1"
        Else
            PrintNodeLine = "0"
        End If

        If CheckBox29.Checked = True Then
            IconChgEffect = "1"
        Else
            IconChgEffect = "0"
        End If
        If CheckBox24.Checked = True Then
            CloseRootNode = "1"
        Else
            CloseRootNode = "0"
        End If

        If CheckBox25.Checked = True Then
            RightNodeAcquire = "1"
        Else
            RightNodeAcquire = "0"
        End If

        If CheckBox26.Checked = True Then
            DoubleNodeAcquire = "1"
        Else
            DoubleNodeAcquire = "0"
        End If

        If Me.CheckBox27.Checked = True Then
            SingleNodeAcquire = "1"
        Else
            SingleNodeAcquire = "0"
        End If

        If Me.CheckBox30.Checked = True Then
            EscapeNodeAcquire = "1"
        Else
            EscapeNodeAcquire = "0"
        End If


        'アイコン取得
        Wrk_TreeIcon = ComboBox11.SelectedIndex + 1

        'フォント取得
        Wrk_FontName = Label23.Font.Name
        ' Size, Bold and Italic are read from Label23's current font, so the saved tree font is
        ' whatever that label shows. Size is a Single and the others are Booleans, turned into
        ' text on assignment.
        Wrk_Fontsize = Label23.Font.Size
        Wrk_Bold = Label23.Font.Bold
        Wrk_Italic = Label23.Font.Italic

        'カラー取得
        Wrk_RGB = Trim(Label19.Text)
        ' Each color is saved twice: the RGB text shown in Label19 or Label20, and the matching
        ' color combo index, under separate keys.
        Wrk_Color2 = Trim(Label20.Text)
        Wrk_Combo = colorCombo.SelectedIndex
        Wrk_Combo2 = colorCombo2.SelectedIndex

        ' This holds ComboBox11.SelectedIndex + 1, so the first item saves "1" and no selection
        ' saves "0".
        PutIni("SystemOption", "TreeIcon", Wrk_TreeIcon, AUCTIONINI)

        'TreeView設定
        PutIni("TreeViewPalam", "PrintNodeLine", PrintNodeLine, AUCTIONINI)
        PutIni("TreeViewPalam", "IconChgEffect", IconChgEffect, AUCTIONINI)
        PutIni("TreeViewPalam", "CloseRootNode", CloseRootNode, AUCTIONINI)
        PutIni("TreeViewPalam", "RightNodeAcquire", RightNodeAcquire, AUCTIONINI)
        PutIni("TreeViewPalam", "DoubleNodeAcquire", DoubleNodeAcquire, AUCTIONINI)
        PutIni("TreeViewPalam", "SingleNodeAcquire", SingleNodeAcquire, AUCTIONINI)
        PutIni("TreeViewPalam", "EscapeNodeAcquire", EscapeNodeAcquire, AUCTIONINI)
        PutIni("TreeViewPalam", "BackColorRGB", Wrk_RGB, AUCTIONINI)
        PutIni("TreeViewPalam", "BackColorCMB", Wrk_Combo, AUCTIONINI)
        PutIni("TreeViewPalam", "FontColorRGB", Wrk_Color2, AUCTIONINI)
        PutIni("TreeViewPalam", "FontColorCMB", Wrk_Combo2, AUCTIONINI)
        PutIni("TreeViewPalam", "FontType", Wrk_FontName, AUCTIONINI)
        PutIni("TreeViewPalam", "FontSize", Wrk_Fontsize, AUCTIONINI)
        PutIni("TreeViewPalam", "FontBold", Wrk_Bold, AUCTIONINI)
        PutIni("TreeViewPalam", "FontItalic", Wrk_Italic, AUCTIONINI)

        'ListView設定
        If Me.CheckBox31.Checked = True Then
            ' The list view flags below, including ImgIndication, use the same "1"/"0" encoding.
            DrawGrdLine = "1"
        Else
            DrawGrdLine = "0"
        End If

        If Me.CheckBox32.Checked = True Then
            DrowGrdRevers = "1"
        Else
            DrowGrdRevers = "0"
        End If

        If Me.CheckBox33.Checked = True Then
            DoubleWebAccess = "1"
        Else
            DoubleWebAccess = "0"
        End If

        If Me.CheckBox34.Checked = True Then
            IndicationCheck = "1"
        Else
            IndicationCheck = "0"
        End If

        ' By the text shown: editions 0 and 1 list only "50", at index 0.
        Select Case Array.IndexOf(New String() {"25", "50", "75", "100"}, ComboBox12.Text)
            ' Matched on ComboBox12.Text rather than its index, so any text other than the four
            ' listed values leaves ImgPixel unchanged.
            Case 0
                ImgPixel = "25"
            Case 1
                ImgPixel = "50"
            Case 2
                ImgPixel = "75"
            Case 3
                ImgPixel = "100"
        End Select

        If Me.CheckBox35.Checked = True Then

            ImgIndication = "1"

            '------------------/ サイズが異なった場合 /----------------------
            If FirstPicSize <> ImgPixel Then
                ' With images on, a size different from FirstPicSize sets ListViewResetFlg.
                ' Nothing here sets the flag back to False, so it stays True until other code
                ' clears it.
                ListViewResetFlg = True
            End If

        Else
            ImgIndication = "0"
        End If

        '---------------------------------/ 設定が変わった場合 /--------------------------------------------
        If FirstPicUse <> ImgIndication Then
            ' Turning images on or off relative to FirstPicUse also sets the flag, whether or not
            ' the size changed.
            ListViewResetFlg = True
        End If

        If Me.CheckBox36.Checked = True Then
            ListBusyNoneIdc = "1"
        Else
            ListBusyNoneIdc = "0"
        End If

        If Me.CheckBox37.Checked = True Then
            PicPreview = "1"
        Else
            PicPreview = "0"
        End If


        'レジストリ登録
        PutIni("ListViewPalam", "DrawGridlines", DrawGrdLine, AUCTIONINI)
        PutIni("ListViewPalam", "DrawGridreverse", DrowGrdRevers, AUCTIONINI)
        PutIni("ListViewPalam", "DoubleWebAccess", DoubleWebAccess, AUCTIONINI)
        PutIni("ListViewPalam", "IndicationCheck", IndicationCheck, AUCTIONINI)
        PutIni("ListViewPalam", "ImgIndication", ImgIndication, AUCTIONINI)
        PutIni("ListViewPalam", "ImgPixel", ImgPixel, AUCTIONINI)
        PutIni("ListViewPalam", "ListBusyNoneIdc", ListBusyNoneIdc, AUCTIONINI)
        PutIni("ListViewPalam", "PicPreview", PicPreview, AUCTIONINI)

        ' These locals first hold the list view font and colors and are then reused for the
        ' form-wide settings, so every ListViewPalam write must run before they are reassigned in
        ' the FormSystem block.
        Dim ListFontName As String = ""
        Dim ListFontsize As String = ""
        Dim ListFontBold As String = ""
        Dim ListFontItalic As String = ""
        Dim ListRGB As String = ""
        Dim ListCombo As String = ""

        Dim ListFontRGB As String = ""
        Dim ListFontCombo As String = ""

        '背景色
        ListFontName = Label30.Font.Name
        ListFontsize = Label30.Font.Size
        ListFontBold = Label30.Font.Bold
        ListFontItalic = Label30.Font.Italic
        ListRGB = Trim(Label32.Text)
        ListFontRGB = Trim(Label33.Text)
        ListCombo = colorCombo3.SelectedIndex
        ListFontCombo = colorCombo4.SelectedIndex

        '反転色
        Dim Wrk_ReversRGB As String = ""
        Dim Wrk_ReversCombo As String = ""
        ' Label34's text and colorCombo5's index together describe the reversed-row color, saved
        ' as RGB text plus combo index like the other colors.
        Wrk_ReversRGB = Trim(Label34.Text)
        Wrk_ReversCombo = colorCombo5.SelectedIndex


        '背景色
        PutIni("ListViewPalam", "ListBackColorRGB", ListRGB, AUCTIONINI)
        PutIni("ListViewPalam", "ListBackColorCMB", ListCombo, AUCTIONINI)
        '文字色
        PutIni("ListViewPalam", "ListFontColorRGB", ListFontRGB, AUCTIONINI)
        PutIni("ListViewPalam", "ListFontColorCMB", ListFontCombo, AUCTIONINI)
        'フォント
        PutIni("ListViewPalam", "ListFontType", ListFontName, AUCTIONINI)
        PutIni("ListViewPalam", "ListFontSize", ListFontsize, AUCTIONINI)
        PutIni("ListViewPalam", "ListFontBold", ListFontBold, AUCTIONINI)
        PutIni("ListViewPalam", "ListFontItalic", ListFontItalic, AUCTIONINI)
        '反転色
        PutIni("ListViewPalam", "ListReversColRGB", Wrk_ReversRGB, AUCTIONINI)
        PutIni("ListViewPalam", "ListReversColCMB", Wrk_ReversCombo, AUCTIONINI)

        'FormSystem設定
        '背景色
        ListFontName = Label37.Font.Name
        ' Label37's font and the Label35 and Label36 colors overwrite the list view values held in
        ' the same locals, which were already written above.
        ListFontsize = Label37.Font.Size
        ListFontBold = Label37.Font.Bold
        ListFontItalic = Label37.Font.Italic
        ListRGB = Trim(Label35.Text)
        ListFontRGB = Trim(Label36.Text)
        ListCombo = colorCombo6.SelectedIndex
        ListFontCombo = colorCombo7.SelectedIndex


        '背景色
        PutIni("SystemOption", "FormBackColorRGB", ListRGB, AUCTIONINI)
        PutIni("SystemOption", "FormBackColorCMB", ListCombo, AUCTIONINI)
        'フォント
        PutIni("SystemOption", "FormFontColorRGB", ListFontRGB, AUCTIONINI)
        PutIni("SystemOption", "FormFontColorCMB", ListFontCombo, AUCTIONINI)
        PutIni("SystemOption", "FormFontType", ListFontName, AUCTIONINI)
        PutIni("SystemOption", "FormFontSize", ListFontsize, AUCTIONINI)
        PutIni("SystemOption", "FormFontBold", ListFontBold, AUCTIONINI)
        PutIni("SystemOption", "FormFontItalic", ListFontItalic, AUCTIONINI)


        ' Index 0 or 1 becomes the matching digit string, stored under the key SynchronousMode;
        ' any other index leaves DownLoadType unchanged.
        Select Case ComboBox13.SelectedIndex
            Case 0
                DownLoadType = "0"
            Case 1
                DownLoadType = "1"
        End Select


        PutIni("ListViewPalam", "SynchronousMode", DownLoadType, AUCTIONINI)

        ' Indexes 0 to 6 become the same digit as a string; -1 or a higher index leaves
        ' SearchModeType as it was.
        Select Case ComboBox14.SelectedIndex
            Case 0
                SearchModeType = "0"
            Case 1
                SearchModeType = "1"
            Case 2
                SearchModeType = "2"
            Case 3
                SearchModeType = "3"
            Case 4
                SearchModeType = "4"
            Case 5
                SearchModeType = "5"
            Case 6
                SearchModeType = "6"
        End Select

        PutIni("SearchCategory", "SearchModeType", SearchModeType, AUCTIONINI)

        ' The shared flag is set only after every write has run, so it is True only when the full
        ' save completed without an exception.
        ChangeSetting = True

        ' Closing is the last step, after all keys have been written.
        Me.Close()

    End Sub


    ''' <summary>
    ''' Together with the next handler, this keeps CheckBox4 and CheckBox5 exclusive. Unchecking
    ''' either leaves the other alone, so both can be unchecked, which saves BootStyle "0".
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox5.Checked = False

        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox4.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Enables both image combos only while images are shown. The save routine still reads
    ''' ComboBox12 and ComboBox13 while they are disabled, so their current values are written
    ''' either way.
    ''' </summary>
    Private Sub CheckBox35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox35.CheckedChanged

        If Me.CheckBox35.Checked = True Then
            ComboBox12.Enabled = True

            ComboBox13.Enabled = True


        Else
            ComboBox12.Enabled = False
            ComboBox13.Enabled = False
        End If


    End Sub

#End Region

End Class
