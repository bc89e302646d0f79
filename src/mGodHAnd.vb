''' <summary>
''' Holds program-wide state as public module fields that any form can read or set: the edition
''' number GodHand_V shows, the search, jump and log parameters, and display, access and colour
''' settings, mostly held as strings, with list column values as Integers. GetIni and PutIni read
''' and write single keys of an INI file through the Windows profile-string calls. ProtectPass and
''' UnprotectPass convert a login password to and from a per-user protected Base64 form.
''' </summary>
Module mGodHAnd
    '神の手エディション情報
    Public EditionMode As Integer = 0			'0=FreeEdition, 1=StardardEdition, 2=ProfessionalEdition
    Public EditionLicense As String = "XXXX-XXXX-XXXX-XXXX" 'lisence
    Public EditionLisenceFlg As Boolean
    Public K_Jyouken As String '検索条件文
    Public P_Jyouken As String '検索条件文
    Public GetLogURL As String '最終アクセスURLを格納

    'カテゴリー情報を管理する構造体
    Public K_CateName As String 'カテゴリー名
    Public K_CateNo As String   'カテゴリーNo
    ''' <summary>
    ''' VBFixedArray(2000) gives each array bounds 0 to 2000, which is 2001 slots, but a Structure
    ''' cannot size its arrays itself, so all three arrays stay Nothing until Initialize runs.
    ''' </summary>
    Public Structure CategoryList
        <VBFixedArray(2000)> Public CateKubun() As String       'カテゴリー区分
        <VBFixedArray(2000)> Public CategoryLink() As String   'カテゴリーリンク
        <VBFixedArray(2000)> Public CategoryName() As String   'カテゴリー名
        ''' <summary>
        ''' Must be called on each new CategoryList before any index is used; calling it again
        ''' replaces the three arrays with fresh empty ones, so earlier entries are lost.
        ''' </summary>
        Public Sub Initialize()
            ReDim CateKubun(2000)
            ReDim CategoryLink(2000)
            ReDim CategoryName(2000)
        End Sub
    End Structure

    'サーチサブフォームの核パラメータ
    Public GlobalKensakuPath As String
    Public GlobalKensakuName As String
    Public GlobalKensakuURL As String
    Public GlobalNextURL As String
    Public GlobalAllPages As String
    Public GlobalSyouhinCnt As String
    Public GlobalInfoPages As String
    'ジャンプサブフォームの核パラメータ
    Public Global_J_CateName As String
    Public Global_J_CateNo As String
    Public Global_J_URL As String
    Public Global_J_Print As String
    Public Global_J_CateType As String
    Public Global_J_Jyouken As String
    'ログサブフォームの核パラメータ
    Public GlobalRirekiMode As String
    Public GlobalRirekiURL As String
    Public GlobalRirekiPath As String
    Public GlobalRirekiName As String
    Public GlobalRirekiJyouken As String
    'ログカウンタパラメータ
    Public MaxLogCnt As Integer
    Public LoadLogCnt As Integer
    'グリッドラインカラー系パラメータ(旧)
    Public DrawGrdLine As String
    Public DrowGrdRevers As String
    'メイン画面表示系パラメータ
    Public FirstAccessURL As String
    Public FormWidthSize As String
    Public FormHeightSize As String
    'ステータス・タスクバーシステム
    Public StatusBarDisp As String
    Public TreeViewIcon As String
    Public BrowserTabText As String
    Public SearchAllEnabled As String
    'メインフォーム配置システム
    Public BootStyle As String
    Public LastSizeApply As String
    Public LastFormWidth As String
    Public LastFormHeight As String
    '起動＆終了タスクアイコン表示
    Public TaskIconVisible As String
    'ショートカット終関連システム
    Public ShortCutPopup As String
    'フォーム透明モードシステム
    Public FormOpacity As String
    'ツールバー表示システム
    Public SystemToolsBar As String
    Public TabBrowserToolsBar As String
    '起動時カテゴリー取得設定
    Public BootCateAcquire As String
    'サーチキャンセル設定
    Public CancelAvailable As String
    Public SearchStatus As String
    Public SearchEndPop As String
    Public SearchCancelPop As String
    Public SearchFailurePop As String
    Public SearchTimeout As String
    Public AutoLoginFlg As String
    Public AutoLoginUser As String
    Public AutoLoginPass As String
    Public AutoLoginCMB As String
    ''' <summary>
    ''' These two timers are Integers, while the other search and login settings in this group are
    ''' strings.
    ''' </summary>
    Public CompletPopTimer As Integer
    Public CancelPopTimer As Integer
    '確認メッセージタイプ
    Public ChangeStageMsg As String
    Public DateSorting As String
    Public AllSearchMsg As String
    Public EscapeCancel As String
    'アクセス設定システム
    Public DefaultBrowser As String
    Public AccessTimeOut As String
    Public ConnectType As String
    Public AccessProgress As String
    'ユーザーエージェント
    Public StatusPrint As String
    Public UserAgent As String
    Public ImgIndication As String
    Public ImgPixel As String
    '治療系メニューシステム
    Public PrintNodeLine As String
    Public IconChgEffect As String
    Public CloseRootNode As String
    'アクセス方法システム
    Public RightNodeAcquire As String
    Public DoubleNodeAcquire As String
    Public SingleNodeAcquire As String
    Public EscapeNodeAcquire As String
    '治療系メニューシステム
    Public BackColorRGB As String
    Public BackColorCMB As String
    Public FontColorRGB As String
    Public FontColorCMB As String
    Public FontType As String
    Public FontSize As String
    Public FontBold As String
    Public FontItalic As String
    'ツリー系システム
    Public DoubleWebAccess As String
    Public IndicationCheck As String
    Public ListBusyNoneIdc As String
    Public PicPreview As String
    '商品リスト景色
    Public ListBackColorRGB As String
    Public ListBackColorCMB As String
    Public ListFontColorRGB As String
    Public ListFontColorCMB As String
    Public ListFontType As String 'フォント種類
    Public ListFontSize As String
    Public ListFontBold As String 'bold
    Public ListFontItalic As String '斜体
    Public ListReversColRGB As String
    Public ListReversColCMB As String
    '表景色設定
    Public FormBackColorRGB As String
    Public FormBackColorCMB As String
    Public FormFontColorRGB As String
    Public FormFontColorCMB As String
    Public FormFontType As String
    Public FormFontSize As String
    Public FormFontBold As String
    Public FormFontItalic As String
    'ダウンロード設定
    Public DownLoadType As String
    Public SearchModeType As String
    Public SearchSpeedPlus As String
    'その他設定(RGBCut)
    Public RGBCutData As String
    Public RGBColorR As String
    Public RGBColorG As String
    Public RGBColorB As String
    Public MenuRGBColorR As String
    Public MenuRGBColorG As String
    Public MenuRGBColorB As String
    Public ForeRGBColorR As String
    Public ForeRGBColorG As String
    Public ForeRGBColorB As String
    Public PanelCutMode As String
    '表列オプション変数
    Public Columns_S1 As Integer '商品名
    Public Columns_S2 As Integer '現在価格
    Public Columns_S3 As Integer '入札
    Public Columns_S4 As Integer '注目
    Public Columns_S5 As Integer '商品ID
    Public Columns_S6 As Integer '終了時間
    Public Columns_S7 As Integer '開始時間
    Public Columns_S8 As Integer '定価
    Public Columns_S9 As Integer '即決
    '-----------------------------------
    Public Columns_S10 As Integer '自動延長
    Public Columns_S11 As Integer '返品
    Public Columns_S12 As Integer '個数
    Public Columns_S13 As Integer '説明
    Public Columns_S14 As Integer 'カテゴリー
    Public Columns_S15 As Integer 'URL
    Public PanelType As Integer
    'Icon置き換え
    Public ListViewResetFlg As Boolean '商品リスト再描画最適化
    Public ChangeSetting As Boolean
    Public ListColorFlg As Boolean 'ListView色彩変更
    'シート一括取得
    Public SortJikkouFlg As Boolean 'ソート抑止
    ''' <summary>
    ''' Fills a 255-character buffer with spaces and lets the profile call write into it either the
    ''' stored value or Defaults when the key is absent, ending with a null character; only the text
    ''' before that first null is kept. For a stored value abc, the buffer starts with abc and then
    ''' a null, so InStr finds the null at 4 and Left keeps 3 characters. Values longer than 254
    ''' characters come back cut short because the buffer size passed is 255.
    ''' </summary>
    Function GetIni(ByVal ApName As String, ByVal KeyName As String, ByVal Defaults As String, ByVal Filename As String) As String
        Dim sEntry As String
        sEntry = Space$(255)
        GetPrivateProfileString(ApName, KeyName, Defaults, sEntry, Len(sEntry), Filename)
        GetIni = Left(sEntry, InStr(sEntry, vbNullChar) - 1)
    End Function

    ''' <summary>
    ''' Passes the value through with no conversion, so numbers and flags must already be formatted
    ''' as the text that GetIni will later return.
    ''' </summary>
    Sub PutIni(ByVal ApName As String, ByVal KeyName As String, ByVal Param As String, ByVal Filename As String)
        WritePrivateProfileString(ApName, KeyName, Param, Filename)
    End Sub
    ''' <summary>
    ''' A login password as ActID.dat keeps it: protected for the current user and written as
    ''' Base64.
    ''' </summary>
    Function ProtectPass(ByVal Pass As String) As String
        ' The UTF-8 bytes of the password go through DPAPI with no extra entropy and the
        ' CurrentUser scope, so only the same Windows user account can reverse them; Base64 then
        ' turns the protected bytes into text that a file can hold.
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(Pass), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' The password that ProtectPass kept. A value it did not write, such as a password saved
    ''' before passwords were protected, is returned as it is.
    ''' </summary>
    Function UnprotectPass(ByVal Stored As String) As String
        ' Reverses ProtectPass step by step: Base64 decode, DPAPI unprotect for the current user,
        ' then UTF-8 decode. A plain password that is still valid Base64, such as abc1, decodes to
        ' three bytes that Unprotect rejects, so it also ends in the Catch and comes back as abc1.
        Try
            Return System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(Stored), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch
            ' Every exception lands here, so a damaged value, or one protected by another Windows
            ' account, is returned as its Base64 text instead of raising an error.
            Return Stored
        End Try
    End Function
    'MSライブラリー参照(業界参照サイト確認)

End Module
