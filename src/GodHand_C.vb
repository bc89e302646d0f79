''' <summary>
''' Manages a list of Yahoo! auction login accounts kept as text lines in system\ActID.dat beside
''' the executable, each holding an ID, a password field and a registration date joined by the
''' three-character separator ";\%". On load the form centres itself, builds the four list columns,
''' reads the file into the list and applies the colours, grid-line setting and font held in shared
''' settings. Adding checks the edition's account limit and looks for a duplicate ID before
''' appending a line. Deleting rewrites the file without the selected record through ActID_Dum.dat.
''' After any change the list is cleared and rebuilt from the file, so the file is always the source
''' of the list.
''' </summary>
Public Class GodHand_C
    ''' <summary>
    ''' Both paths are set in Load before any file access; the second is only a temporary file used
    ''' while a record is removed.
    ''' </summary>
    Dim INETUSERID, INETUSERID2 As String
    Private Sub GodHand_C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case mGodHAnd.EditionMode
            Case 0
                Me.Text = "Yahoo!ログイン - 【神の手 Auction Free】"
            Case 1
                Me.Text = "Yahoo!ログイン - 【神の手 Auction Standard】"
            Case 2
                Me.Text = "Yahoo!ログイン - 【神の手 Auction Professional】"
        End Select
        ' These must be set before ReadAuctionID runs, because it opens INETUSERID.
        INETUSERID = GetAppPath() + "\system\ActID.dat"
        INETUSERID2 = GetAppPath() + "\system\ActID_Dum.dat"
        ToolStrip1.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        Call SetFormPoint()        'フォームのロケーション設定
        Call ViewSetProc()         '画面設定
        ' ViewSetProc must run first: the rows read here fill sub-items that need the four columns
        ' to exist.
        Call ReadAuctionID()       'オークションIDファイルの読込
        Call SetListViewProc()     'リストビュー設定
        ' This sets the list-wide back colour after the rows are loaded; rows already given their
        ' own BackColor in ReadAuctionID keep it.
        Call SetListColorProc()    'リストの色設定
        Call FormColorProc()       'フォームカラー設定
    End Sub
    Private Sub FormColorProc()
        'フォーム色設定--------------------------------------------------------
        RGBCutData = Trim(FormBackColorRGB)
        RGBColorR = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)    '赤
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)   '緑
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)     '青
        Me.BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""
        '-----------------------------------------------------------------------
        RGBCutData = Trim(FormFontColorRGB)
        RGBColorR = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)    '赤
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)   '緑
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)     '青
        Label1.ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        Label2.ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
    End Sub
    Private Sub SetListColorProc()
        'オークションIDリスト色設定設定--------------------------------------------------------
        RGBCutData = Trim(ListBackColorRGB)
        RGBColorR = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)    '赤
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)   '緑
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)     '青
        ListView1.BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""
        '--------------------------------------------------------------------------------
        RGBCutData = Trim(ListFontColorRGB)
        RGBColorR = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)    '赤
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorG = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)   '緑
        RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
        RGBColorB = Trim(RGBCutData)     '青
        ListView1.ForeColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
        RGBCutData = ""
        ' ListFontSize converts implicitly to Single; the bold and italic settings count only when
        ' they are exactly the string "True".
        Dim FontSize1 As Single = ListFontSize
        If ListFontBold = "True" Then
            If ListFontItalic = "True" Then
                '両方True
                ListView1.Font = New System.Drawing.Font(ListFontType, FontSize1, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
            Else
                'Bold=True
                ListView1.Font = New System.Drawing.Font(ListFontType, FontSize1, System.Drawing.FontStyle.Bold)
            End If
        Else
            If ListFontItalic = "True" Then
                'Italic=True
                ListView1.Font = New System.Drawing.Font(ListFontType, FontSize1, System.Drawing.FontStyle.Italic)
            Else
                '両方False
                ListView1.Font = New System.Drawing.Font(ListFontType, FontSize1)
            End If
        End If
    End Sub
    Private Sub SetListViewProc()
        ' Only the setting "1" turns grid lines on; any other value leaves them off.
        If DrawGrdLine = "1" Then
            ListView1.GridLines = True
        Else
            ListView1.GridLines = False
        End If
    End Sub
    ''' <summary>
    ''' Parses each line at the first two separators and adds one row per line, using ListCnt as the
    ''' row index, so the list must be empty on entry or Items(ListCnt) would point at an older row.
    ''' </summary>
    Private Sub ReadAuctionID()
        'オークションIDファイルの読込
        Dim ReverseColorFlg As Boolean
        Dim Separator, AuctionID, AuctionPASS, AuctionDate, BufLine As String
        Dim FileNum, ListCnt As Integer
        AuctionID = ""
        AuctionDate = ""
        AuctionPASS = ""
        Separator = ";\%"
        ListCnt = 0
        ReverseColorFlg = True
        'ファイルの読込
        FileNum = FreeFile()        'ファイルディスクリプタの設定
        ' A missing file makes FileOpen raise an exception, since no check for the file is done
        ' here.
        FileOpen(FileNum, INETUSERID, OpenMode.Input)
        While FileSystem.EOF(FileNum) = False
            BufLine = FileSystem.LineInput(FileNum)
            ' For "abc;\%xyz;\%d", InStr returns 4, so the ID is the first 3 characters; the +3 on
            ' the next line then skips the whole separator and leaves "xyz;\%d".
            AuctionID = Mid$(BufLine, 1, InStr(BufLine, Separator) - 1)        'オークションID
            BufLine = Mid$(BufLine, InStr(BufLine, Separator) + 3)
            AuctionPASS = Mid$(BufLine, 1, InStr(BufLine, Separator) - 1)      'パスワード
            BufLine = Mid$(BufLine, InStr(BufLine, Separator) + 3)
            ' Everything after the second separator becomes the date, so a password field cannot
            ' itself hold ";\%" without shifting the fields.
            AuctionDate = Trim(BufLine)                                    '登録日
            '
            ListView1.Items.Add(ListCnt + 1)
            ' With alternating colours on, the flag starts True, so the first row gets the reverse
            ' colour, the second the normal back colour, and so on.
            If DrowGrdRevers = "1" Then
                If ReverseColorFlg <> False Then
                    '行の色設定（反転色）------------------------
                    RGBCutData = Trim(ListReversColRGB)
                    RGBColorR = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)    '赤
                    RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
                    RGBColorG = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)   '緑
                    RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
                    RGBColorB = Trim(RGBCutData)     '青
                    ListView1.Items(ListCnt).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                    '-----------------------------------------------------------------------------------------------
                    RGBCutData = ""
                    ReverseColorFlg = False
                Else
                    '行の色設定（背景色）------------------------
                    RGBCutData = Trim(ListBackColorRGB)
                    RGBColorR = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)    '赤
                    RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
                    RGBColorG = Mid$(RGBCutData, 1, InStr(RGBCutData, ",") - 1)   '緑
                    RGBCutData = Mid$(RGBCutData, InStr(RGBCutData, ",") + 1)
                    RGBColorB = Trim(RGBCutData)     '青
                    ListView1.Items(ListCnt).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                    '-----------------------------------------------------------------------------------------------
                    RGBCutData = ""
                    ReverseColorFlg = True
                End If
            End If
            ListView1.Items(ListCnt).SubItems.Add(AuctionID)
            ListView1.Items(ListCnt).SubItems.Add(AuctionPASS)
            ListView1.Items(ListCnt).SubItems.Add(AuctionDate)
            ListCnt += 1
        End While
        FileClose(FileNum)
    End Sub
    ''' <summary>
    ''' Called again after every ListView1.Clear, because Clear removes the columns as well as the
    ''' rows.
    ''' </summary>
    Private Sub ViewSetProc()
        'リストビュー設定
        With Me.ListView1
            .View = View.Details                                        'ListViewをDetailsを表示する
            .Columns.Add("No.", 40, HorizontalAlignment.Center)         '見出しの設定　項目幅　中心
            .Columns.Add("オークションID", 120, HorizontalAlignment.Left)    '見出しの設定　項目幅　左
            .Columns.Add("パスワード", 120, HorizontalAlignment.Left)   '見出しの設定　項目幅　左
            .Columns.Add("登録日", 110, HorizontalAlignment.Left)   '見出しの設定　項目幅　左
        End With
    End Sub
    Private Sub SetFormPoint()
        'フォームの表示位置設定
        Dim r As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea()
        ' Centres using only the working area's width and height; the Double result of "/" is
        ' converted to Integer for Left and Top.
        Me.Left = (r.Width - Me.Width) / 2
        Me.Top = (r.Height - Me.Height) / 2
    End Sub
    ''' <summary>
    ''' The directory of the running assembly is the base for both data file paths.
    ''' </summary>
    Shared Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Selecting all text on focus lets a retyped value replace the old one.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        Me.TextBox1.SelectionStart = 0
        Me.TextBox1.SelectionLength = Me.TextBox1.Text.Length
    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter moves focus from the ID box to the password box, and from there to the Add button.
        If e.KeyCode = Keys.Enter Then
            TextBox2.Focus()
        End If
    End Sub
    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        Me.TextBox2.SelectionStart = 0
        Me.TextBox2.SelectionLength = Me.TextBox2.Text.Length
    End Sub
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Button1.Focus()
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Addボタンクリック
        Dim BufLine, RecordLine, AddDate As String
        Dim Auction_ID, Auction_PASS As String
        Dim Separator As String
        Auction_ID = ""
        Auction_PASS = ""
        Separator = ";\%"
        BufLine = ""
        AddDate = ""
        ' Both fields are required; an empty one silently cancels the add.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            Exit Sub
        End If
        ' Free allows 2 accounts and Standard 5, counted from the rows shown; Professional (mode
        ' 2) has no limit in this code.
        If EditionMode = 0 Then
            If ListView1.Items.Count >= 2 Then
                GodHand_E.Label1.Text = "FreeEditionの最大ユーザ数は２件です"
                GodHand_E.ShowDialog()
                GodHand_E.Dispose()
                TextBox1.Focus()
                Exit Sub
            End If
        ElseIf EditionMode = 1 Then
            If ListView1.Items.Count >= 5 Then
                GodHand_E.Label1.Text = "StandardEditionの最大ユーザ数は５件です"
                GodHand_E.ShowDialog()
                GodHand_E.Dispose()
                TextBox1.Focus()
                Exit Sub
            End If
        End If
        Auction_ID = Trim(TextBox1.Text)  'バインドする文字列を取得
        Auction_PASS = Trim(TextBox2.Text)    'バインドする文字列を取得
        ' Month and day are not zero-padded, so a single-digit month gives one digit, matching
        ' what ReadAuctionID shows as text.
        AddDate = Now.Year() & "/" & Now.Month() & "/" & Now.Day()
        ' The password is written in the form returned by ProtectPass, while the ID and date are
        ' written as typed and generated.
        RecordLine = Auction_ID & Separator & ProtectPass(Auction_PASS) & Separator & AddDate
        ' File number 1 is fixed here rather than taken from FreeFile, so no other open file may
        ' be using number 1 at this point.
        FileOpen(1, INETUSERID, OpenMode.Input)
        While FileSystem.EOF(1) = False
            BufLine = FileSystem.LineInput(1)
            ' A match needs the line to start with the ID followed by the separator, so "abc" does
            ' not count as a duplicate of "abcd".
            If InStr(BufLine, Auction_ID & Separator) = 1 Then
                MsgBox("入力されたユーザは既に登録済みです", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Yahoo!ログイン設定")
                TextBox1.Focus()
                ' The file is closed before leaving so the next add or read can reopen it.
                FileClose(1)
                TextBox1.Focus()
                Exit Sub
            End If
        End While
        FileClose(1)
        TextBox1.Text = ""
        TextBox2.Text = ""
        ' Append mode adds the new record as a last line without rewriting earlier ones.
        FileOpen(1, INETUSERID, OpenMode.Append)
        PrintLine(1, RecordLine)
        FileClose(1)
        ' The list is rebuilt from the file instead of adding a row by hand, keeping numbering and
        ' alternating colours consistent.
        ListView1.Clear()
        Call ViewSetProc()
        Call ReadAuctionID()
        TextBox1.Focus()
    End Sub

    Private Sub 閉じるXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるXToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        'GetItemAtでListViewItemを取得してそのIndexを取得する
        Dim ItemIndex As Integer
        If ListView1.GetItemAt(e.X, e.Y) IsNot Nothing Then
            ItemIndex = ListView1.GetItemAt(e.X, e.Y).Index
        Else
            ItemIndex = 0
        End If
    End Sub

    Private Sub ListView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseMove
        Dim HWND As IntPtr        'ウインドウハンドル格納用
        HWND = GetActiveWindow()                    'ApiViewから追記
        ' The list takes focus on hover only while this form is the window returned by
        ' GetActiveWindow, so other windows keep their focus.
        If Me.Handle = HWND Then
            Me.ListView1.Focus()
            If ListView1.Items.Count = 0 Then Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Removes the first selected row, then drops every file line exactly equal to that row's ID,
    ''' password field and date joined by separators.
    ''' </summary>
    Private Sub 選択中のユーザを削除するDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択中のユーザを削除するDToolStripMenuItem.Click
        Dim BufLine, RecordLine As String
        Dim Auction_ID, Auction_PASS, Auction_Date As String
        Dim Separator As String
        Auction_ID = ""
        Auction_PASS = ""
        Auction_Date = ""
        Separator = ";\%"
        BufLine = ""
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Exit For stops after the first selected row, so only one record is removed per click
        ' even with several rows selected.
        For Count As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(Count).Selected = True Then
                Auction_ID = ListView1.Items(Count).SubItems(1).Text       '選択行の「オークションID」を取得 
                Auction_PASS = ListView1.Items(Count).SubItems(2).Text     '選択行の「パスワード」を取得 
                Auction_Date = ListView1.Items(Count).SubItems(3).Text      '選択行の「登録日」を取得
                ListView1.Items.RemoveAt(Count)
                Exit For
            End If
        Next
        ' The rebuilt line matches the stored one only because the list shows the fields exactly
        ' as read from the file.
        RecordLine = Auction_ID & Separator & Auction_PASS & Separator & Auction_Date
        '第1ファイルオープン
        FileOpen(2, INETUSERID, OpenMode.Input)
        FileOpen(1, INETUSERID2, OpenMode.Output)
        While FileSystem.EOF(2) = False
            BufLine = FileSystem.LineInput(2)
            ' Lines equal to the record are skipped; if duplicates exist, all of them are removed
            ' together.
            If RecordLine <> BufLine Then
                PrintLine(1, BufLine)
            End If
        End While
        FileClose(1)
        FileClose(2)
        ' The temporary file is copied over the data file and then deleted, so the data file is
        ' replaced only after the full rewrite has finished.
        FileCopy(INETUSERID2, INETUSERID)
        Kill(INETUSERID2)
        ' Clear also drops the columns, so ViewSetProc must run before ReadAuctionID fills the
        ' rows again.
        ListView1.Clear()
        Call ViewSetProc()
        Call ReadAuctionID()
    End Sub

    ''' <summary>
    ''' The toolbar button performs the same single-record removal and rebuild as the context-menu
    ''' delete item.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim BufLine, RecordLine As String
        Dim Auction_ID, Auction_PASS, Auction_Date As String
        Dim Separator As String
        Auction_ID = ""
        Auction_PASS = ""
        Auction_Date = ""
        Separator = ";\%"
        BufLine = ""
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        For Count As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(Count).Selected = True Then
                Auction_ID = ListView1.Items(Count).SubItems(1).Text       '選択行の「オークションID」を取得 
                Auction_PASS = ListView1.Items(Count).SubItems(2).Text     '選択行の「パスワード」を取得 
                Auction_Date = ListView1.Items(Count).SubItems(3).Text      '選択行の「登録日」を取得
                ListView1.Items.RemoveAt(Count)
                Exit For
            End If
        Next
        RecordLine = Auction_ID & Separator & Auction_PASS & Separator & Auction_Date
        '第1ファイルオープン
        FileOpen(2, INETUSERID, OpenMode.Input)
        FileOpen(1, INETUSERID2, OpenMode.Output)
        While FileSystem.EOF(2) = False
            BufLine = FileSystem.LineInput(2)
            ' Comparison is exact and case-sensitive, so a line differing only in spacing stays in
            ' the file.
            If RecordLine <> BufLine Then
                PrintLine(1, BufLine)
            End If
        End While
        FileClose(1)
        FileClose(2)
        FileCopy(INETUSERID2, INETUSERID)
        Kill(INETUSERID2)
        ListView1.Clear()
        Call ViewSetProc()
        Call ReadAuctionID()
    End Sub
End Class
