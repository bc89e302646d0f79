Option Explicit On

Imports System.ComponentModel
Imports System.IO.Path
Imports System.Reflection.Assembly
Imports System.Windows.Forms
Imports System.IO
Imports System.Net
Public Class GodHand_K1


    Private WithEvents _WebClient As New WebClient

    ''' <summary>
    ''' FirstFlg is set to 9 on the first timer tick, so the long fetch in Timer1_Tick starts only
    ''' once even though the timer keeps firing and DoEvents lets more ticks arrive. It is reset to
    ''' 0 at the end, just before the form closes.
    ''' </summary>
    Dim FirstFlg As Integer
    ''' <summary>
    ''' This is the temp working folder and it ends with a backslash. Every saved page, the URL list
    ''' and each image are written here. Paths are built by plain concatenation, so the trailing
    ''' backslash must stay.
    ''' </summary>
    Dim INETFILEPATH As String
    ''' <summary>
    ''' This is the application's system folder. The None.jpg placeholder is copied from its dat
    ''' subfolder whenever an item has no usable image.
    ''' </summary>
    Dim INETRIREKI As String
    Dim AUCTIONINI As String
    ''' <summary>
    ''' This is the thumbnail HTML file. ThumbNailClearProc empties it once per run, and both
    ''' download procedures then append one anchor line per item.
    ''' </summary>
    Dim INETTHUMBNAIL As String
    Dim URL_PRINT As String
    ''' <summary>
    ''' FirstCategoryDownload fills this when the list page reports no matches. Timer1_Tick shows it
    ''' in the failure balloon.
    ''' </summary>
    Dim CategoryErrMsg As String

    ''' <summary>
    ''' The flag has an inverted sense: True means keep fetching and False means stop. Load sets it
    ''' True. The Esc key, the cancel button and the edition row limits set it False, and every loop
    ''' tests it after each item and each page.
    ''' </summary>
    Dim CateLoadCancelFlg As Boolean

    ''' <summary>
    ''' This is the next free key in GodHand_A.AuctionPic. OnTimeGetPictureProc adds an image under
    ''' the current value and then increments it, so the caller refers to PictureCnt - 1.
    ''' ChangesListPictures restarts it at 0.
    ''' </summary>
    Dim PictureCnt As Integer = 0
    ''' <summary>
    ''' It is cleared before each item's image step. The async completion handler sets it True only
    ''' after a download succeeds.
    ''' </summary>
    Dim PicGetFlg As Boolean = False

    ''' <summary>
    ''' The labels show the category path, the name and the first 85 characters of the URL. A URL
    ''' without "search/auc?" is shown as whole-category mode in blue, and any other URL as
    ''' condition-search mode in green.
    ''' </summary>
    Private Sub SetDispCategory()

        ToolStripLabel11.Text = GlobalKensakuPath
        ToolStripLabel10.Text = GlobalKensakuName
        ToolStripLabel9.Text = Mid(GlobalKensakuURL, 1, 85)

        ToolStripLabel8.Text = "カテゴリ件数取得中....."
        ToolStripLabel7.Text = "カテゴリページ数取得中....."
        If InStr(GlobalKensakuURL, "search/auc?") = 0 Then
            ToolStripLabel12.ForeColor = Color.Blue
            ToolStripLabel12.Text = "取得モード - 【カテゴリ内の全商品を取得】"
        Else
            ToolStripLabel12.ForeColor = Color.Green
            ToolStripLabel12.Text = "取得モード - 【指定された条件で商品を取得】"
        End If
    End Sub
    ''' <summary>
    ''' Only the URL label is refreshed, because GlobalKensakuURL is replaced by the next page's URL
    ''' between pages.
    ''' </summary>
    Private Sub SetDispCategory_Add()
        ToolStripLabel9.Text = Mid(GlobalKensakuURL, 1, 85)
    End Sub

    ''' <summary>
    ''' Starting the timer on activation puts the fetch after the form is shown. The FirstFlg guard
    ''' keeps repeat activations from starting a second run.
    ''' </summary>
    Private Sub GodHand_K1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' For each item URL in LogKen_Load.dat, written by FirstCategoryDownload, it downloads the
    ''' item page and saves it to the LogSyo file. It then scans that file line by line for fields,
    ''' optionally fetches the image, appends a thumbnail line and adds one row to
    ''' GodHand_A.ListView1. SyohinCnt is used only in the progress text.
    ''' </summary>
    Private Sub MainCategoryDownloadProc(ByVal CateDownURL As String, ByVal SyohinCnt As String)

        ' Under Resume Next, any failing statement is skipped and the loop carries on with
        ' whatever the fields hold. This covers a network error, or a Mid call that throws because
        ' a marker is missing and the length works out to -1. Err is examined only after the outer
        ' loop ends normally.
        On Error Resume Next

        Dim ReverseColorFlg As Boolean
        Dim BufLine As String
        Dim FileNum As Integer
        Dim JpgFileName As String
        Dim JpgFileName2 As String
        Dim StartsPos As Integer

        Dim TimeText As String
        Dim THUMBNAIL_STRING As String
        Dim IKO_FLG As Integer

        Dim LogKen As String
        Dim LogSyo As String

        ' Plain category URLs and keyword-search URLs ("search/auc?p") use separate temp file
        ' names. These must match the names chosen in FirstCategoryDownload, which wrote the URL
        ' list.
        If InStr(GlobalKensakuURL, "search/auc?p") = 0 Then
            LogKen = "LogKen_Data"
            LogSyo = "LogSyo_Data"
        Else
            LogKen = "LogKen_J_Data"
            LogSyo = "LogSyo_J_Data"
        End If

        ReverseColorFlg = True
        ' FreeFile is taken before files 3 and 4 are opened, so it may equal file number 1, which
        ' writes the page below. That is harmless only because the write is closed before FileNum
        ' opens the same file for reading.
        FileNum = FreeFile()
        StartsPos = 0
        ' The bar's maximum is the number of item links FirstCategoryDownload counted on the
        ' current list page.
        ProgressBar2.Maximum = GlobalSyouhinCnt
        ProgressBar2.Value = StartsPos
        ToolStripLabel8.Text = "[" & SyohinCnt & "]件中[" & 1 & "]件目 取得中"

        Dim ii As Integer
        Dim AucID As String
        Dim Chiiki As String
        Dim PayLineCnt As Integer
        Dim SellerRating As String
        Dim StartDate As String
        Dim StartPrice As String
        Dim EasyPay As String
        Dim NowPrice As String
        Dim RestTime As String
        Dim HyoukaSeigen As String
        Dim BidUnit As String
        Dim BidCount As String
        Dim TopBidder As String
        Dim Quantity As String
        Dim EndDate As String
        Dim SellerID As String
        Dim AucTitle As String
        Dim ListCnt As Integer
        Dim ITEM_PAGE_TEXT As String
        Dim strURL As String
        Dim objEncode As System.Text.Encoding
        Dim objStreamReader As System.IO.StreamReader
        Dim objStream As System.IO.Stream
        Dim objWebReq As System.Net.HttpWebRequest
        Dim objWebRes As System.Net.HttpWebResponse
        Dim wc As System.Net.WebClient
        Dim wi As Integer


        ' Append mode lets thumbnails from every page collect in one file after ThumbNailClearProc
        ' has emptied it.
        FileOpen(4, INETTHUMBNAIL, OpenMode.Append)

        FileOpen(3, INETFILEPATH & LogKen & "_Load.dat", OpenMode.Input)
        While EOF(3) = False

            BufLine = LineInput(3)


            strURL = BufLine
            ' IKO_FLG is set to -1 just before the test, so a page is fetched for every URL.
            IKO_FLG = -1

            If IKO_FLG < 0 Then

                ' The item page is read as EUC-JP and written to disk so that the parser below can
                ' walk it with LineInput. The same LogSyo file is overwritten for each item.
                objWebReq = HttpWebRequest.Create(BufLine)
                objWebRes = objWebReq.GetResponse()
                objEncode = System.Text.Encoding.GetEncoding("euc-jp")
                objStream = objWebRes.GetResponseStream()
                objStreamReader = New System.IO.StreamReader(objStream, objEncode)
                ITEM_PAGE_TEXT = objStreamReader.ReadToEnd

                FileOpen(1, INETFILEPATH & LogSyo & ".dat", OpenMode.Output)
                PrintLine(1, ITEM_PAGE_TEXT)
                FileClose(1)
                objStreamReader.Close()

            End If
            ' The cancel check comes right after the network fetch, which is the slow step, so an
            ' Esc or a button click seen through DoEvents stops the run before parsing. Files 3
            ' and 4 are closed here because Exit Sub skips the closing code at the end.
            If CateLoadCancelFlg = False Then
                FileClose(3)
                FileClose(4)
                Exit Sub
            End If

            ' Every field is cleared per item, so a value missing from this page stays empty
            ' instead of carrying over from the previous item.
            AucTitle = ""
            SellerID = ""
            SellerRating = ""
            AucID = ""
            PayLineCnt = 0
            EasyPay = ""
            NowPrice = ""
            RestTime = ""
            TimeText = ""
            TopBidder = ""
            Quantity = ""
            BidCount = ""
            StartPrice = ""
            BidUnit = ""
            Chiiki = ""
            StartDate = ""
            EndDate = ""
            HyoukaSeigen = ""
            JpgFileName2 = ""
            THUMBNAIL_STRING = ""

            ' The rating restriction defaults to "なし" and becomes "あり" only when its marker line
            ' appears.
            HyoukaSeigen = "なし"
            '/////////詳細ページロード
            FileOpen(FileNum, INETFILEPATH & LogSyo & ".dat", OpenMode.Input)
            ' Several label handlers below call LineInput themselves to reach the value on a
            ' following line. After that, the If blocks later in the same pass test the newly read
            ' line, not the label line.
            While EOF(FileNum) = False

                BufLine = LineInput(FileNum)
                '商品名
                If InStr(BufLine, "<title>") > 0 Or InStr(BufLine, "<TR><TD><FONT SIZE=""+1"" COLOR=""000000""><B>") > 0 Or InStr(BufLine, "<TR><TD><FONT SIZE=""+1"" COLOR=") > 0 And InStr(BufLine, "</B></FONT>") > 0 Then

                    ' Example: "<title>A - Foo</title>" has its first hyphen at position 10. Mid
                    ' from 12 gives "Foo</title>", and cutting before "</title>" leaves "Foo". Any
                    ' other matched line uses the text between <B> and </B>.
                    If InStr(BufLine, "</title>") > 0 Then
                        AucTitle = Mid(BufLine, InStr(BufLine, "-") + 2)
                        AucTitle = Mid(AucTitle, 1, InStr(AucTitle, "</title>") - 1)
                    Else
                        AucTitle = Mid(BufLine, InStr(BufLine, "<B>") + 3)
                        AucTitle = Mid(AucTitle, 1, InStr(AucTitle, "</B>") - 1)
                    End If

                End If

                ' When a title was already taken from <title>, the bold black heading line
                ' replaces it, so the heading text wins whenever both appear.
                If InStr(BufLine, "<TR><TD><FONT SIZE=""+1"" COLOR=""000000""><B>") > 0 Then
                    If AucTitle <> "" Then

                        AucTitle = Mid(BufLine, InStr(BufLine, "<B>") + 3)
                        AucTitle = Mid(AucTitle, 1, InStr(AucTitle, "</B>") - 1)

                    End If
                End If

                '出品者
                If InStr(BufLine, "http://openuser.auctions.yahoo.co.jp/jp/user/") > 0 And InStr(BufLine, "出品者のその他のオークション") = 0 And InStr(BufLine, "<B>Copyright(C)") = 0 Then
                    If SellerID = "" Then
                        If InStr(BufLine, "userID=") > 0 Then
                            ' SellerID is the text of the first anchor. BufLine is then moved to
                            ' start at "userID=<SellerID>", and the rating is the next anchor's
                            ' text. For example, 'userID=abc">12</A>' yields the rating "12".
                            SellerID = Mid(BufLine, InStr(BufLine, ">") + 1)
                            BufLine = Mid(BufLine, InStr(BufLine, ">") + 1)
                            SellerID = Mid(SellerID, 1, InStr(SellerID, "</A>") - 1)
                            BufLine = Mid(BufLine, InStr(BufLine, "userID=" & SellerID))
                            SellerRating = Mid(BufLine, InStr(BufLine, ">") + 1)
                            SellerRating = Mid(SellerRating, 1, InStr(SellerRating, "</A>") - 1)
                        End If
                    End If
                End If

                '支払い方法
                If InStr(BufLine, "支払い方法") > 0 Then
                    PayLineCnt = 0
                    ' EasyPay is reset to "×" on every pass, so it ends as "○" only when the
                    ' easy-payment bullet is on the line where the loop stops. A shipping-method
                    ' line ends the search first. An empty line is never read past, so the loop
                    ' then ends only when PayLineCnt passes 50, after 51 passes.
                    Do
                        EasyPay = "×"
                        If InStr(BufLine, "発送方法") > 0 Then
                            Exit Do
                        End If
                        If InStr(BufLine, "・Yahoo!かんたん決済") > 0 Then
                            EasyPay = "○"
                            Exit Do
                        End If
                        If BufLine <> "" Then
                            BufLine = LineInput(FileNum)
                        End If
                        PayLineCnt += 1
                        If PayLineCnt > 50 Then
                            Exit Do
                        End If
                    Loop

                End If

                '現在の価格
                If InStr(BufLine, "現在の価格：") > 0 Then
                    ' Example: "現在の価格：<B>1,000 円</B>" gives "1,000 円" and then "1,000". If "円" is
                    ' missing, the length is -1, Mid throws, the statement is skipped and "1,000
                    ' 円" remains.
                    NowPrice = Mid(BufLine, InStr(BufLine, "<B>") + 3)
                    NowPrice = Mid(NowPrice, 1, InStr(NowPrice, "</B>") - 1)
                    NowPrice = Trim(Mid(NowPrice, 1, InStr(NowPrice, "円") - 1))
                End If

                '残り時間
                If InStr(BufLine, "残り時間：") > 0 Then

                    ' The value is on the line after the label. In the red-font case, starting 5
                    ' characters after "red" skips 'red">', and the text is cut before "</font>".
                    BufLine = LineInput(FileNum)
                    If InStr(BufLine, "<font color=""red"">") = 0 Then
                        RestTime = BufLine
                    Else
                        RestTime = Mid(BufLine, InStr(BufLine, "red") + 5)
                        RestTime = Mid(RestTime, 1, InStr(RestTime, "</font>") - 1)
                    End If
                    ' Only the first space is removed, so "2 日" becomes "2日".
                    If InStr(RestTime, " ") > 0 Then
                        TimeText = Mid(RestTime, 1, InStr(RestTime, " ") - 1)
                        TimeText = TimeText & Mid(RestTime, InStr(RestTime, " ") + 1)
                        RestTime = TimeText
                    End If

                End If
                '最高額入札者
                If InStr(BufLine, "最高額入札者：") > 0 Then

                    ' The bidder is two lines below the label. "なし" means there are no bids and
                    ' leaves the field empty. Otherwise the field takes the text between the first
                    ' ">" and the next "</".
                    BufLine = LineInput(FileNum)
                    BufLine = LineInput(FileNum)

                    If BufLine <> "なし" Then
                        TopBidder = Mid(BufLine, InStr(BufLine, ">") + 1)
                        TopBidder = Trim(Mid(TopBidder, 1, InStr(TopBidder, "</") - 1))
                    Else
                        TopBidder = ""
                    End If

                End If


                '数量
                If InStr(BufLine, "数量：") > 0 Then

                    ' 38 is the length of the marker '</FONT></TD><TD><FONT COLOR="#000000">', so
                    ' the value starts just past it and runs to the next "</FONT". A nested COLOR=
                    ' tag is then stripped by keeping the text after its ">".
                    Quantity = Mid(BufLine, InStr(BufLine, "</FONT></TD><TD><FONT COLOR=""#000000"">") + 38)
                    Quantity = Trim(Mid(Quantity, 1, InStr(Quantity, "</FONT") - 1))
                    If InStr(Quantity, "COLOR=") > 0 Then
                        Quantity = Mid(Quantity, InStr(Quantity, "COLOR="))
                        Quantity = Trim(Mid(Quantity, InStr(Quantity, ">") + 1))
                    End If

                End If


                '入札件数
                If InStr(BufLine, "入札件数：") > 0 Then

                    ' The read starts 10 characters before <SMALL> to include the preceding tag,
                    ' then keeps the text between the first ">" and the next "<". If <SMALL> lies
                    ' within the first 10 characters, the start drops below 1, Mid throws and
                    ' BidCount stays "".
                    BidCount = Mid(BufLine, InStr(BufLine, "<SMALL>") - 10)
                    BidCount = Mid(BidCount, InStr(BidCount, ">") + 1)
                    BidCount = Trim(Mid(BidCount, 1, InStr(BidCount, "<") - 1))

                End If

                '開始価格
                If InStr(BufLine, "開始価格：") > 0 Then

                    ' The read takes a window starting 15 characters before "円", keeps the text
                    ' between the first ">" and the next "<", then keeps the number before "円".
                    ' Example: "<B>500 円</B>" gives "500 円</B>", then "500 円", then "500".
                    StartPrice = Mid(BufLine, InStr(BufLine, "円") - 15)
                    StartPrice = Mid(StartPrice, InStr(StartPrice, ">") + 1)
                    StartPrice = Mid(StartPrice, 1, InStr(StartPrice, "<") - 1)
                    StartPrice = Trim(Mid(StartPrice, 1, InStr(StartPrice, "円") - 1))


                End If


                '入札単位
                If InStr(BufLine, "入札単位：") > 0 Then

                    ' A 25-character window starting 20 characters before "円" goes through the
                    ' same three cuts as StartPrice.
                    BidUnit = Mid(BufLine, InStr(BufLine, "円") - 20, 25)
                    BidUnit = Mid(BidUnit, InStr(BidUnit, ">") + 1)
                    BidUnit = Mid(BidUnit, 1, InStr(BidUnit, "<") - 1)
                    BidUnit = Trim(Mid(BidUnit, 1, InStr(BidUnit, "円") - 1))


                End If


                '出品地域
                If InStr(BufLine, "出品地域：") > 0 Then
                    ' The region is the whole next line, trimmed.
                    BufLine = LineInput(FileNum)
                    Chiiki = Trim(BufLine)
                End If


                '開始日時
                If InStr(BufLine, "開始日時：") > 0 Then
                    ' The read starts 5 characters before "月". Example: "<td>10月 5日</td>" gives
                    ' "td>10月 5日</td>", then "10月 5日</td>", then "10月 5日".
                    StartDate = Mid(BufLine, InStr(BufLine, "月") - 5)
                    StartDate = Mid(StartDate, InStr(StartDate, ">") + 1)
                    StartDate = Trim(Mid(StartDate, 1, InStr(StartDate, "<") - 1))
                End If
                '終了日時
                If InStr(BufLine, "終了日時：") > 0 Then
                    ' Unlike StartDate, the end date keeps everything after that ">" up to the end
                    ' of the line, with no cut at "<".
                    EndDate = Mid(BufLine, InStr(BufLine, "月") - 5)
                    EndDate = Trim(Mid(EndDate, InStr(EndDate, ">") + 1))
                End If


                'オークションID
                If InStr(BufLine, "オークションID：") > 0 Then
                    ' The auction ID is on the following line and is used whole after Trim. It is
                    ' also the key for duplicate detection and image file names.
                    BufLine = LineInput(FileNum)
                    AucID = Trim(BufLine)
                End If

                '入札者評価制限
                If InStr(BufLine, "入札者評価制限") > 0 Then
                    HyoukaSeigen = "あり"
                End If


                '商品画像
                If InStr(BufLine, "<CENTER><IMG SRC=""http://") > 0 And InStr(BufLine, ".yahoo.co.jp/users/") > 0 And InStr(BufLine, ".jpg") > 0 Then

                    If JpgFileName2 = "" Then

                        JpgFileName2 = Mid(BufLine, InStr(BufLine, "http://"))
                        JpgFileName2 = Mid(JpgFileName2, 1, InStr(JpgFileName2, ".jpg") + 3)

                    End If

                End If


            End While
            FileClose(FileNum)

            ' A row whose second column equals AucID is already listed. The GoTo then skips the
            ' image, the thumbnail line and the new row, but still advances progress and checks
            ' the limits.
            ListCnt = GodHand_A.ListView1.Items.Count()

            If ListCnt >= 1 Then

                For ii = 0 To ListCnt - 1
                    If ListCnt >= 1 Then
                        If AucID = GodHand_A.ListView1.Items(ii).SubItems(1).Text() Then
                            GoTo AucIDMatch
                        End If
                    End If
                Next ii
            End If

            ' "None" makes OnTimeGetPictureProc load the None.jpg placeholder when no image file
            ' was fetched for this item.
            JpgFileName = "None"

            ' When images are shown, DownLoadType "0" downloads synchronously so the thumbnail can
            ' be built at once. Any other value downloads asynchronously, and ChangesListPictures
            ' builds the thumbnails later. When images are hidden, a copy is still fetched
            ' asynchronously if it is not already cached.
            If ImgIndication <> "0" Then


                PicGetFlg = False

                If JpgFileName2 <> "" Then

                    wc = New System.Net.WebClient()

                    ' AucID becomes a file name, so IsPlainFileName keeps the file a single name
                    ' inside INETFILEPATH.
                    If IsPlainFileName(AucID) Then
                        JpgFileName = AucID
                        If Not System.IO.File.Exists(INETFILEPATH & JpgFileName & ".jpg") Then

                            If DownLoadType = "0" Then
                                wc.DownloadFile(JpgFileName2, INETFILEPATH & JpgFileName & ".jpg")
                                wc.Dispose()
                            Else
                                Call ItemPicDownloadProc(JpgFileName2, INETFILEPATH & JpgFileName & ".jpg")
                            End If

                        Else
                            ' If a file with that name exists, the code tries "<ID>_2", then
                            ' "<ID>_22", "<ID>_222" and so on, up to 101 checks. For example, with
                            ' 123.jpg and 123_2.jpg present, the new file is 123_22.jpg.
                            JpgFileName = JpgFileName & "_2"
                            For wi = 0 To 100
                                If System.IO.File.Exists(INETFILEPATH & JpgFileName & ".jpg") Then
                                    JpgFileName = JpgFileName & "2"
                                Else
                                    Exit For
                                End If
                            Next wi

                            If DownLoadType = "0" Then
                                wc.DownloadFile(JpgFileName2, INETFILEPATH & JpgFileName & ".jpg")
                                wc.Dispose()
                            Else
                                Call ItemPicDownloadProc(JpgFileName2, INETFILEPATH & JpgFileName & ".jpg")
                            End If
                        End If
                    Else
                        ' Without a usable ID, the placeholder is copied into the temp folder once
                        ' and reused afterwards.
                        If Not System.IO.File.Exists(INETFILEPATH & "None.jpg") Then
                            FileCopy(INETRIREKI & "dat\None.jpg", INETFILEPATH & "None.jpg")
                        End If
                    End If

                Else
                    If Not System.IO.File.Exists(INETFILEPATH & "None.jpg") Then
                        FileCopy(INETRIREKI & "dat\None.jpg", INETFILEPATH & "None.jpg")
                    End If
                End If
            Else
                If IsPlainFileName(AucID) And JpgFileName2 <> "" Then
                    JpgFileName = AucID
                    If Not System.IO.File.Exists(INETFILEPATH & JpgFileName & ".jpg") Then
                        Call ItemPicDownloadProc(JpgFileName2, INETFILEPATH & JpgFileName & ".jpg")
                    End If
                Else
                    If Not System.IO.File.Exists(INETFILEPATH & "None.jpg") Then
                        FileCopy(INETRIREKI & "dat\None.jpg", INETFILEPATH & "None.jpg")
                    End If
                End If
            End If

            'サムネイル一覧の出力
            If JpgFileName2 <> "" Then


                ' The tooltip shows price, bid count and time left. The img tag points at the
                ' remote image URL, not at the local copy.
                THUMBNAIL_STRING = ""
                THUMBNAIL_STRING = THUMBNAIL_STRING & "<a href=" & strURL
                THUMBNAIL_STRING = THUMBNAIL_STRING & " target=""_blank"" title=""価格:\" & NowPrice
                THUMBNAIL_STRING = THUMBNAIL_STRING & "　入札:" & BidCount & "件　残り:" & RestTime & """>"
                THUMBNAIL_STRING = THUMBNAIL_STRING & "<img src=" & JpgFileName2 & " WIDTH=130 HEIGHT=120 BORDER=0></a>"

                PrintLine(4, THUMBNAIL_STRING)
            End If

            With GodHand_A.ListView1

                ' In synchronous mode the thumbnail is added to the image list before the row
                ' exists. The ImageKey set further down, PictureCnt - 1, ties the row to it.
                If ImgIndication <> "0" Then

                    If DownLoadType = "0" Then
                        Call OnTimeGetPictureProc(JpgFileName)
                    End If
                End If
                ' ListCnt was the row count before this Add, so .Items.Item(ListCnt) below
                ' addresses the row just added.
                .Items.Add("", 0)

                ' Colour settings are "R,G,B" strings; for example, "255,240,200" is split at the
                ' commas and Val gives 255, 240 and 200. ReverseColorFlg alternates per added row,
                ' and SetListViewColor later repaints the whole list anyway.
                If DrowGrdRevers = "1" Then ' リバースする時
                    If ReverseColorFlg = True Then
                        RGBCutData = Trim(ListReversColRGB)
                        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorB = Trim(RGBCutData)
                        .Items.Item(ListCnt).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                        RGBCutData = ""
                        ReverseColorFlg = False
                    Else
                        RGBCutData = Trim(ListBackColorRGB)
                        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorB = Trim(RGBCutData)
                        .Items.Item(ListCnt).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                        RGBCutData = ""
                        ReverseColorFlg = True
                    End If
                End If

                If ImgIndication <> "0" Then
                    If DownLoadType = "0" Then
                        .Items.Item(ListCnt).ImageKey = CStr(PictureCnt - 1)
                    End If
                End If

                ' This order defines the columns: ID, title, current price, bid unit, start price,
                ' time left, bid count, top bidder, easy pay, start date, end date, quantity,
                ' seller(rating), region, rating limit and URL. The duplicate check and
                ' ChangesListPictures rely on the ID being SubItems(1).
                .Items.Item(ListCnt).SubItems.Add(AucID)
                .Items.Item(ListCnt).SubItems.Add(AucTitle)
                .Items.Item(ListCnt).SubItems.Add(NowPrice)
                .Items.Item(ListCnt).SubItems.Add(BidUnit)
                .Items.Item(ListCnt).SubItems.Add(StartPrice)
                .Items.Item(ListCnt).SubItems.Add(RestTime)
                .Items.Item(ListCnt).SubItems.Add(BidCount)
                .Items.Item(ListCnt).SubItems.Add(TopBidder)
                .Items.Item(ListCnt).SubItems.Add(EasyPay)
                .Items.Item(ListCnt).SubItems.Add(StartDate)
                .Items.Item(ListCnt).SubItems.Add(EndDate)
                .Items.Item(ListCnt).SubItems.Add(Quantity)
                .Items.Item(ListCnt).SubItems.Add(SellerID & "(" & SellerRating & ")")
                .Items.Item(ListCnt).SubItems.Add(Chiiki)
                .Items.Item(ListCnt).SubItems.Add(HyoukaSeigen)
                .Items.Item(ListCnt).SubItems.Add(strURL)

                ' DoEvents lets the form handle Esc and cancel-button clicks between items. This
                ' is the only point where CateLoadCancelFlg can change while the loop runs.
                My.Application.DoEvents()

            End With


AucIDMatch:
            ' These are cleared so that the next item starts blank, including after a duplicate
            ' jump lands here.
            JpgFileName2 = ""
            AucID = ""

            ' SetListViewColor runs for each item and repaints every row, so its cost grows with
            ' the list size.
            Call SetListViewColor()

            StartsPos += 1
            ProgressBar2.Value = StartsPos
            ToolStripLabel8.Text = "[" & SyohinCnt & "]件中[" & StartsPos & "]件目 取得中"

            ' The Free edition stops at 100 rows and the Standard edition at 500. The string
            ' literal is converted to a number for the comparison. Setting the flag False makes
            ' Timer1_Tick stop paging and show the cancel balloon.
            If EditionMode = 0 Then
                If GodHand_A.ListView1.Items.Count >= "100" Then
                    CateLoadCancelFlg = False
                    FileClose(3)
                    FileClose(4)

                    GodHand_E.Label1.Text = "FreeEditionの最大検索数は１００件です"
                    GodHand_E.ShowDialog()
                    GodHand_E.Dispose()
                    Exit Sub
                End If
            End If

            If EditionMode = 1 Then
                If GodHand_A.ListView1.Items.Count >= "500" Then
                    CateLoadCancelFlg = False
                    FileClose(3)
                    FileClose(4)

                    GodHand_E.Label1.Text = "StandardEditionの最大検索数は５００件です"
                    GodHand_E.ShowDialog()
                    GodHand_E.Dispose()
                    Exit Sub
                End If
            End If

            If CateLoadCancelFlg = False Then
                FileClose(3)
                FileClose(4)
                Exit Sub
            End If

        End While

        FileClose(3)
        FileClose(4)
        ' This is reached only when the loop ends without an early exit. Any error raised while
        ' Resume Next was active is cleared and the flag is forced True, so the caller keeps
        ' paging.
        If Err.Number <> 0 Then
            Err.Clear()
            CateLoadCancelFlg = True
            FileClose(3)
            FileClose(4)
            Exit Sub
        End If


    End Sub


    ''' <summary>
    ''' This faster variant reads no item pages. For each URL from the _Load list, it takes only the
    ''' fields shown on the saved list page. The columns it cannot fill get "", and the image URL
    ''' goes in the slot where the detailed variant stores the rating limit.
    ''' </summary>
    Private Sub MainCategoryDownloadProc2(ByVal CateDownURL As String, ByVal SyohinCnt As String)

        On Error Resume Next

        Dim ReverseColorFlg As Boolean
        Dim BufLine As String
        Dim FileNum As Integer
        Dim StartsPos As Integer

        Dim THUMBNAIL_STRING As String

        Dim ItemURL As String

        Dim LogKen As String
        Dim LogSyo As String

        If InStr(GlobalKensakuURL, "search/auc?p") = 0 Then
            LogKen = "LogKen_Data"
            LogSyo = "LogSyo_Data"
        Else
            LogKen = "LogKen_J_Data"
            LogSyo = "LogSyo_J_Data"
        End If

        ReverseColorFlg = True
        FileNum = FreeFile()
        StartsPos = 0
        ProgressBar2.Maximum = GlobalSyouhinCnt
        ProgressBar2.Value = StartsPos
        ToolStripLabel8.Text = "[" & SyohinCnt & "]件中[" & 1 & "]件目 取得中"

        Dim RestTime As String
        Dim NowPrice As String

        Dim AucID As String
        Dim AucTitle As String
        Dim SellerID As String
        Dim ListCnt As Integer
        Dim BidCount As String

        Dim ImgURL As String


        FileOpen(4, INETTHUMBNAIL, OpenMode.Append)


        FileOpen(3, INETFILEPATH & LogKen & "_Load.dat", OpenMode.Input)
        While EOF(3) = False

            BufLine = LineInput(3)
            ' The item URL is kept as the search key for finding this item's row on the list page.
            ItemURL = BufLine


            If CateLoadCancelFlg = False Then
                FileClose(3)
                FileClose(4)
                Exit Sub
            End If

            AucTitle = ""
            SellerID = ""
            AucID = ""
            NowPrice = ""
            RestTime = ""
            BidCount = ""
            ImgURL = ""
            THUMBNAIL_STRING = ""

            '/////////一覧ページロード
            FileOpen(FileNum, INETFILEPATH & LogKen & ".dat", OpenMode.Input)
            While EOF(FileNum) = False

                BufLine = LineInput(FileNum)

                ' A row starts at a table-cell line that links to this item's URL.
                If InStr(BufLine, ItemURL) > 0 And InStr(BufLine, "<td ALIGN=") > 0 Then


                    ' The row is read until a line that is exactly "</tr>". The ID is the text
                    ' after "/auction/", which is 9 characters long, so a URL ending in
                    ' "/auction/b1234" gives "b1234".
                    While BufLine <> "</tr>" And EOF(FileNum) = False

                        AucID = Trim(Mid(ItemURL, InStr(ItemURL, "/auction/") + 9))
                        If InStr(BufLine, ItemURL) > 0 Then
                            ' The title is the text between the first ">" after the ID and the
                            ' next "<".
                            AucTitle = Mid(BufLine, InStr(BufLine, AucID))
                            AucTitle = Mid(AucTitle, InStr(AucTitle, ">") + 1)
                            AucTitle = Mid(AucTitle, 1, InStr(AucTitle, "<") - 1)
                        End If


                        '入札件数
                        If InStr(BufLine, "<td ALIGN=""center"" nowrap>") > 0 Then
                            ' A cell starting with "-" means there are no bids, so the count is
                            ' "0". Otherwise the count is the number inside the linked <b>
                            ' element.
                            BidCount = Mid(BufLine, InStr(BufLine, ">") + 1)
                            If Mid(BidCount, 1, 1) = "-" Then
                                BidCount = "0"
                            Else
                                BidCount = Mid(BidCount, InStr(BidCount, "<b>") + 3)
                                BidCount = Mid(BidCount, InStr(BidCount, ">") + 1)
                                BidCount = Mid(BidCount, 1, InStr(BidCount, "<") - 1)
                            End If
                        End If


                        '価格
                        If InStr(BufLine, "円</") > 0 Then
                            ' The price is the text between "<b>" and "円", trimmed.
                            NowPrice = Mid(BufLine, InStr(BufLine, "<b>") + 3)
                            NowPrice = Trim(Mid(NowPrice, 1, InStr(NowPrice, "円") - 1))
                        End If

                        '残り時間
                        If InStr(BufLine, "日</") > 0 Then
                            ' Time-left cells end in 日, 時間 or 分, and a later match on the same
                            ' line overwrites an earlier one. The length includes the unit, which
                            ' is why "時間", two characters, needs +1. Example: "<td>3日</td>" gives
                            ' "td>3日</td>", then "3日</td>", then "3日".
                            RestTime = Mid(BufLine, InStr(BufLine, "日") - 4)
                            RestTime = Mid(RestTime, InStr(RestTime, ">") + 1)
                            RestTime = Trim(Mid(RestTime, 1, InStr(RestTime, "日")))
                        End If

                        If InStr(BufLine, "時間</") > 0 Then
                            RestTime = Mid(BufLine, InStr(BufLine, "時間") - 5)
                            RestTime = Mid(RestTime, InStr(RestTime, ">") + 1)
                            RestTime = Trim(Mid(RestTime, 1, InStr(RestTime, "時間") + 1))
                        End If

                        If InStr(BufLine, "分</") > 0 Then
                            RestTime = Mid(BufLine, InStr(BufLine, "分") - 4)
                            RestTime = Mid(RestTime, InStr(RestTime, ">") + 1)
                            RestTime = Trim(Mid(RestTime, 1, InStr(RestTime, "分")))
                        End If

                        ' Reading advances within the row. At end of file the EOF test stops the
                        ' loop.
                        BufLine = LineInput(FileNum)

                    End While


                    ' The image is taken from the first "<img src=" after the row; +10 skips '<img
                    ' src="', and the URL runs through ".jpg". If ".jpg" is missing, only the
                    ' first 3 characters are kept.
                    While InStr(BufLine, "<img src=") <= 0 And EOF(FileNum) = False
                        BufLine = LineInput(FileNum)
                    End While
                    ImgURL = Mid(BufLine, InStr(BufLine, "<img src=") + 10)
                    ImgURL = Mid(ImgURL, 1, InStr(ImgURL, ".jpg") + 3)

                    ' The seller is on the first later line containing "出品者", taken as the text
                    ' between its first ">" and the next "<".
                    While InStr(BufLine, "出品者") <= 0 And EOF(FileNum) = False
                        BufLine = LineInput(FileNum)
                    End While


                    SellerID = Mid(BufLine, InStr(BufLine, ">") + 1)
                    SellerID = Mid(SellerID, 1, InStr(SellerID, "<") - 1)

                    ListCnt = GodHand_A.ListView1.Items.Count()

                    If ImgURL <> "" Then
                        THUMBNAIL_STRING = ""
                        THUMBNAIL_STRING = "<a href=" & ItemURL
                        THUMBNAIL_STRING = THUMBNAIL_STRING & " target=""_blank"" title=""価格:\" & NowPrice
                        THUMBNAIL_STRING = THUMBNAIL_STRING & "　入札:" & BidCount & "件　残り:" & RestTime & """>"
                        THUMBNAIL_STRING = THUMBNAIL_STRING & "<img src=" & ImgURL & " WIDTH=130 HEIGHT=120 BORDER=0></a>"

                        PrintLine(4, THUMBNAIL_STRING)
                    End If

                    With GodHand_A.ListView1

                        .Items.Add("", 0)

                        If DrowGrdRevers = "1" Then ' リバースする時
                            If ReverseColorFlg = True Then
                                RGBCutData = Trim(ListReversColRGB)
                                RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                                RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                                RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                                RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                                RGBColorB = Trim(RGBCutData)
                                .Items.Item(ListCnt).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                                RGBCutData = ""
                                ReverseColorFlg = False
                            Else
                                RGBCutData = Trim(ListBackColorRGB)
                                RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                                RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                                RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                                RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                                RGBColorB = Trim(RGBCutData)
                                .Items.Item(ListCnt).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                                RGBCutData = ""
                                ReverseColorFlg = True
                            End If
                        End If

                        .Items.Item(ListCnt).SubItems.Add(AucID)
                        .Items.Item(ListCnt).SubItems.Add(AucTitle)
                        .Items.Item(ListCnt).SubItems.Add(NowPrice)
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add(RestTime)
                        .Items.Item(ListCnt).SubItems.Add(BidCount)
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add(SellerID)
                        .Items.Item(ListCnt).SubItems.Add("")
                        .Items.Item(ListCnt).SubItems.Add(ImgURL)
                        .Items.Item(ListCnt).SubItems.Add(ItemURL)

                        My.Application.DoEvents()

                    End With

                    ImgURL = ""
                    AucID = ""

                    Call SetListViewColor()

                    StartsPos += 1
                    ProgressBar2.Value = StartsPos
                    ToolStripLabel8.Text = "[" & SyohinCnt & "]件中[" & StartsPos & "]件目 取得中"

                    ' SyohinCnt is compared numerically. The call ends once it has added more rows
                    ' than the page's link count.
                    If SyohinCnt < StartsPos Then
                        FileClose(FileNum)
                        FileClose(3)
                        FileClose(4)
                        Exit Sub
                    End If

                    If EditionMode = 0 Then
                        If GodHand_A.ListView1.Items.Count >= "100" Then
                            CateLoadCancelFlg = False
                            FileClose(FileNum)
                            FileClose(3)
                            FileClose(4)

                            GodHand_E.Label1.Text = "FreeEditionの最大検索数は１００件です"
                            GodHand_E.ShowDialog()
                            GodHand_E.Dispose()
                            Exit Sub
                        End If
                    End If

                    If EditionMode = 1 Then
                        If GodHand_A.ListView1.Items.Count >= "500" Then
                            CateLoadCancelFlg = False
                            FileClose(FileNum)
                            FileClose(3)
                            FileClose(4)

                            GodHand_E.Label1.Text = "StandardEditionの最大検索数は５００件です"
                            GodHand_E.ShowDialog()
                            GodHand_E.Dispose()
                            Exit Sub
                        End If
                    End If

                    If CateLoadCancelFlg = False Then
                        FileClose(FileNum)
                        FileClose(3)
                        FileClose(4)
                        Exit Sub
                    End If

                End If
            End While
            ' The list page is closed here because it is reopened from the start for the next URL.
            FileClose(FileNum)

            If CateLoadCancelFlg = False Then
                FileClose(3)
                FileClose(4)
                Exit Sub
            End If


        End While

        FileClose(3)
        FileClose(4)

        If Err.Number <> 0 Then
            Err.Clear()
            CateLoadCancelFlg = True
            FileClose(3)
            FileClose(4)
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' A new WebClient is made for each call, with progress and completion handlers, and
    ''' DownloadFileAsync returns at once. The file may still be incomplete when later code reads
    ''' it; ChangesListPictures, which runs afterwards, retries failed loads.
    ''' </summary>
    Private Sub ItemPicDownloadProc(ByVal DownURL As String, ByVal jpgName As String)
        Dim uri As Uri
        Dim downloadClient As System.Net.WebClient = Nothing

        uri = New Uri(DownURL)

        ' The local starts as Nothing, so a new client is always created here.
        If downloadClient Is Nothing Then
            downloadClient = New System.Net.WebClient()
            AddHandler downloadClient.DownloadProgressChanged, AddressOf downloadClient_DownloadProgressChanged
            AddHandler downloadClient.DownloadFileCompleted, AddressOf downloadClient_DownloadFileCompleted
        End If

        downloadClient.DownloadFileAsync(uri, jpgName)

    End Sub

    'DownloadProgressChangedイベントハンドラ
    'ダウンロードの進行状況が変わったときに発生する
    Private Sub downloadClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As  _
                                                       System.Net.DownloadProgressChangedEventArgs)
        ' WebClient raises this on the form's synchronization context, so the label can be updated
        ' directly. The text shows the percentage and the received and total bytes.
        ToolStripLabel9.Text = e.ProgressPercentage.ToString() & "% (" & e.BytesReceived.ToString() & _
                           "byte 中 " & e.TotalBytesToReceive.ToString() & "byte) ダウンロードが終了しました。"

    End Sub

    'DownloadFileCompletedイベントハンドラ
    'ダウンロードが完了したときに発生する
    Private Sub downloadClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As _
                                                    System.ComponentModel.AsyncCompletedEventArgs)

        ' An error is reported ahead of a cancellation. Only a clean finish sets PicGetFlg.
        If e.Error IsNot Nothing Then
            ToolStripLabel9.Text = "エラー:" & e.Error.Message
        ElseIf e.Cancelled Then
            ToolStripLabel9.Text = "キャンセルされました。"
        Else
            ToolStripLabel9.Text = "ダウンロードが完了しました。"


            PicGetFlg = True


        End If

    End Sub


    ''' <summary>
    ''' The image is scaled by the smaller of the two ratios so that it fits without distortion,
    ''' then centred on a white canvas. Example: 400x300 into 100x100 gives ratios 0.25 and 0.333,
    ''' so 0.25 is used. The image becomes 100x75 and is drawn at (0, 12), since (100-75)\2 = 12.
    ''' The caller owns the returned bitmap.
    ''' </summary>
    Private Function createThumbnail(ByVal image As Image, ByVal w As Integer, ByVal h As Integer) As Image
        Dim canvas As New Bitmap(w, h)
        Dim g As Graphics = Graphics.FromImage(canvas)

        g.FillRectangle(New SolidBrush(Color.White), 0, 0, w, h)

        Dim wRatio As Double = CDbl(w) / CDbl(image.Width)
        Dim hRatio As Double = CDbl(h) / CDbl(image.Height)
        Dim Ratio As Double = Math.Min(wRatio, hRatio)

        Dim width As Integer = CInt(image.Width * Ratio)
        Dim height As Integer = CInt(image.Height * Ratio)

        g.DrawImage(image, (w - width) \ 2, (h - height) \ 2, width, height)
        g.Dispose()

        Return canvas

    End Function

    ''' <summary>
    ''' Empty, ".", ".." and names containing any invalid file-name character, path separators
    ''' included, are rejected. An ID that fails uses the None.jpg placeholder instead of a file of
    ''' its own.
    ''' </summary>
    Private Function IsPlainFileName(ByVal name As String) As Boolean
        Return name <> "" AndAlso name <> "." AndAlso name <> ".." AndAlso _
            name.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) < 0
    End Function

    ''' <summary>
    ''' It fetches one list page into the LogKen file and extracts its item URLs into the _Load
    ''' file. It then sets GlobalAllPages, GlobalNextURL and GlobalSyouhinCnt for Timer1_Tick and
    ''' the download procedures. It runs once before paging, and again for each later page with
    ''' GlobalKensakuURL already advanced.
    ''' </summary>
    Private Sub FirstCategoryDownload()
        On Error Resume Next

        Dim LogKen As String
        Dim LogSyo As String
        Dim ITEM_LIST_TEXT As String
        Dim ParamString As String
        Dim r As Integer


        Dim SiteURL As String
        Dim ShouhinCount As Integer
        Dim AllPages As String
        Dim NextPagePath As String
        Dim objEncode As System.Text.Encoding
        Dim objStreamReader As System.IO.StreamReader
        Dim objStream As System.IO.Stream
        Dim objWebReq As System.Net.HttpWebRequest
        Dim objWebRes As System.Net.HttpWebResponse

        If InStr(GlobalKensakuURL, "search/auc?p") = 0 Then
            LogKen = "LogKen_Data"
            LogSyo = "LogSyo_Data"
        Else
            LogKen = "LogKen_J_Data"
            LogSyo = "LogSyo_J_Data"
        End If

        GodHand_A.ToolStripStatusLabel1.Text = GlobalKensakuURL & " 読込中.........."
        GodHand_A.ToolStripStatusLabel1.Image = My.Resources.ftp_connect_b

        ' A URL without a query gets a full sort query; for example, SearchModeType "2" appends
        ' "?alocale=0jp&apg=1&s1=end&o1=d&mode=2". Mode "0" and unknown values leave the URL
        ' unchanged.
        If InStr(GlobalKensakuURL, "?") = 0 Then
            Select Case SearchModeType
                Case "0"
                Case "1"
                    GlobalKensakuURL = GlobalKensakuURL & "?alocale=0jp&apg=1&s1=end&o1=a&mode=2"
                Case "2"
                    GlobalKensakuURL = GlobalKensakuURL & "?alocale=0jp&apg=1&s1=end&o1=d&mode=2"
                Case "3"
                    GlobalKensakuURL = GlobalKensakuURL & "?alocale=0jp&apg=1&s1=cbids&o1=a&mode=2"
                Case "4"
                    GlobalKensakuURL = GlobalKensakuURL & "?alocale=0jp&apg=1&s1=cbids&o1=d&mode=2"
                Case "5"
                    GlobalKensakuURL = GlobalKensakuURL & "?alocale=0jp&apg=1&s1=bids&o1=a&mode=2"
                Case "6"
                    GlobalKensakuURL = GlobalKensakuURL & "?alocale=0jp&apg=1&s1=bids&o1=d&mode=2"
            End Select

        ElseIf InStr(GlobalKensakuURL, "&s1=") = 0 And InStr(GlobalKensakuURL, "&o1=") = 0 And InStr(GlobalKensakuURL, "&mode=") = 0 Then
            Select Case SearchModeType
                Case "0"
                Case "1"
                    GlobalKensakuURL = GlobalKensakuURL & "&s1=end&o1=a&mode=2"
                Case "2"
                    GlobalKensakuURL = GlobalKensakuURL & "&s1=end&o1=d&mode=2"
                Case "3"
                    GlobalKensakuURL = GlobalKensakuURL & "&s1=cbids&o1=a&mode=2"
                Case "4"
                    GlobalKensakuURL = GlobalKensakuURL & "&s1=cbids&o1=d&mode=2"
                Case "5"
                    GlobalKensakuURL = GlobalKensakuURL & "&s1=bids&o1=a&mode=2"
                Case "6"
                    GlobalKensakuURL = GlobalKensakuURL & "&s1=bids&o1=d&mode=2"
            End Select
        End If


        ' W3getv receives a command-line style string naming the temp folder, the output file and
        ' the URL. A negative result makes the code fetch the page itself below.
        ParamString = "-d " & INETFILEPATH & " -j sjis -o " & LogKen & ".dat " & GlobalKensakuURL

        r = W3getv(ParamString, 0)

        ' The fallback reads the page as EUC-JP and writes it to the same LogKen file, so the
        ' parser below works the same either way.
        If r < 0 Then

            objWebReq = HttpWebRequest.Create(GlobalKensakuURL)
            objWebRes = objWebReq.GetResponse()
            objEncode = System.Text.Encoding.GetEncoding("euc-jp")
            objStream = objWebRes.GetResponseStream()
            objStreamReader = New System.IO.StreamReader(objStream, objEncode)
            ITEM_LIST_TEXT = objStreamReader.ReadToEnd

            FileOpen(1, INETFILEPATH & LogKen & ".dat", OpenMode.Output)


            PrintLine(1, ITEM_LIST_TEXT)
            FileClose(1)
            objStreamReader.Close()


        End If

        ' These are reset before parsing, so a page without a page count or a next link ends up
        ' with "0" and "".
        GlobalNextURL = ""
        ShouhinCount = 0

        AllPages = "0"
        NextPagePath = ""

        ' Output mode truncates the _Load file, so it holds only the current page's item URLs.
        FileOpen(2, INETFILEPATH & LogKen & "_Load.dat", OpenMode.Output)

        FileOpen(1, INETFILEPATH & LogKen & ".dat", OpenMode.Input)

        While EOF(1) = False

            ITEM_LIST_TEXT = LineInput(1)


            ' The no-match exits return before any Global value is set. On the first call
            ' Timer1_Tick has cleared them to "", so it sees the failure and shows CategoryErrMsg.
            If InStr(ITEM_LIST_TEXT, "一致する商品はありませんでした。") > 0 Then
                GodHand_A.ToolStripStatusLabel1.Text = "一致する商品はありませんでした"
                GodHand_A.ToolStripStatusLabel1.Image = My.Resources.ftp_off_b
                CategoryErrMsg = "一致する商品はありませんでした。"
                FileClose(1)
                FileClose(2)
                GodHand_A.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
                Exit Sub
            End If
            If InStr(ITEM_LIST_TEXT, "一致するオークションはありません。") > 0 Then
                GodHand_A.ToolStripStatusLabel1.Text = "一致するオークションはありません"
                GodHand_A.ToolStripStatusLabel1.Image = My.Resources.ftp_off_b
                CategoryErrMsg = "一致するオークションはありません。"
                FileClose(1)
                FileClose(2)
                GodHand_A.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
                Exit Sub
            End If

            'ページング数
            If InStr(ITEM_LIST_TEXT, "ページ目を表示") > 0 Then
                AllPages = Mid(ITEM_LIST_TEXT, InStr(ITEM_LIST_TEXT, "<small><b>") + 10)
                AllPages = Mid(AllPages, 1, InStr(AllPages, "</b>") - 1)
            End If

            '次ページのURL
            If InStr(ITEM_LIST_TEXT, "次の25件") > 0 Or (InStr(ITEM_LIST_TEXT, "/search?") > 0 And InStr(ITEM_LIST_TEXT, "&apg=") > 0) Then

                ' +9 skips '<a href="', and the -2 drops the closing quote before ">". If several
                ' lines match, the last one on the page wins.
                If InStr(ITEM_LIST_TEXT, "<a href=") > 0 Then
                    NextPagePath = Mid(ITEM_LIST_TEXT, InStr(ITEM_LIST_TEXT, "<a href=") + 9)

                    NextPagePath = Mid(NextPagePath, 1, InStr(NextPagePath, ">") - 2)
                End If


            End If

            '商品ページのURL
            If InStr(ITEM_LIST_TEXT, "<td ALIGN=""left""><a href=""http://") > 0 Or InStr(ITEM_LIST_TEXT, "<td ALIGN=""left""><b><a href=""http://") > 0 Then
                ITEM_LIST_TEXT = Mid(ITEM_LIST_TEXT, InStr(ITEM_LIST_TEXT, "http://"))
                ITEM_LIST_TEXT = Mid(ITEM_LIST_TEXT, 1, InStr(ITEM_LIST_TEXT, ">") - 2)
                PrintLine(2, ITEM_LIST_TEXT)
                ShouhinCount += 1

            End If

        End While


        FileClose(1)
        FileClose(2)


        ' The site prefix is the part before "/jp/", or else everything through ".jp". For
        ' "x.jp/jp/cat" it is "x.jp", and the relative next-page path is appended to it.
        If Val(AllPages) > 1 Then
            If InStr(GlobalKensakuURL, "/jp/") > 0 Then
                SiteURL = Mid(GlobalKensakuURL, 1, InStr(GlobalKensakuURL, "/jp/") - 1)
            Else
                SiteURL = Mid(GlobalKensakuURL, 1, InStr(GlobalKensakuURL, ".jp/") + 2)
            End If
            GlobalAllPages = AllPages
            GlobalNextURL = SiteURL & NextPagePath
            GlobalSyouhinCnt = ShouhinCount

        Else
            GlobalAllPages = AllPages
            GlobalNextURL = ""
            GlobalSyouhinCnt = ShouhinCount
        End If

        ' Errors are swallowed and the flag is forced True. The Global values set above still
        ' stand for Timer1_Tick.
        If Err.Number <> 0 Then
            Err.Clear()
            CateLoadCancelFlg = True
            Exit Sub
        End If
    End Sub



    Private Sub GodHand_K1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Esc stops the run only when the EscapeCancel setting is "1". The flag is then read by
        ' the loops between items and pages.
        If e.KeyCode = Keys.Escape Then
            If EscapeCancel = "1" Then
                CateLoadCancelFlg = False
            End If
        End If
    End Sub

    Private Sub GodHand_K1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case EditionMode
            Case 0
                Me.Text = "カテゴリ取得 - 【神の手 Auction for Yahoo! Free Edition】"
            Case 1
                Me.Text = "カテゴリ取得 - 【神の手 Auction for Yahoo! Standard Edition】"
            Case 2
                Me.Text = "カテゴリ取得 - 【神の手 Auction for Yahoo! Professional Edition】"
        End Select


        ' The three system paths come from the executable's folder, and the working folder sits
        ' under the user's temp path.
        INETFILEPATH = IO.Path.GetTempPath() & "GodHand.NET\"
        INETRIREKI = GetAppPath() & "\system\"
        AUCTIONINI = GetAppPath() & "\system\Secure.ini"
        INETTHUMBNAIL = GetAppPath() & "\system\dat\Thumbnail.html"

        ToolStrip1.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        ToolStrip2.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        ToolStrip3.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        ToolStrip4.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        ToolStrip5.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))
        ToolStrip6.ForeColor = Color.FromArgb(Val(ForeRGBColorR), Val(ForeRGBColorG), Val(ForeRGBColorB))

        ToolStrip2.BackColor = Color.FromArgb(Val(MenuRGBColorR), Val(MenuRGBColorG), Val(MenuRGBColorB))
        ToolStrip3.BackColor = Color.FromArgb(Val(MenuRGBColorR), Val(MenuRGBColorG), Val(MenuRGBColorB))
        ToolStrip4.BackColor = Color.FromArgb(Val(MenuRGBColorR), Val(MenuRGBColorG), Val(MenuRGBColorB))
        ToolStrip5.BackColor = Color.FromArgb(Val(MenuRGBColorR), Val(MenuRGBColorG), Val(MenuRGBColorB))
        ToolStrip6.BackColor = Color.FromArgb(Val(MenuRGBColorR), Val(MenuRGBColorG), Val(MenuRGBColorB))

        URL_PRINT = GlobalKensakuURL

        ' The flag must be True before the first tick, or the first cancel check would stop the
        ' run at once.
        CateLoadCancelFlg = True

        SetFormSetting()
        SetFormPoint()
        SetDispCategory()
        Me.TopMost = True

        ' The image list and rows are cleared so that image keys and row indexes for this run
        ' start fresh.
        GodHand_A.AuctionPic.Images.Clear()
        GodHand_A.ListView1.Items.Clear()
        Dim iii As Integer
        ' The loop body runs at most once. If any .jpg exists in the temp folder, the wildcard
        ' Kill deletes them all and Exit Sub ends Load, and Resume Next ignores files that cannot
        ' be deleted.
        Dim files() As String = System.IO.Directory.GetFiles(
       IO.Path.GetTempPath() & "GodHand.NET", "*.jpg")
        For iii = 0 To files.Length - 1

            On Error Resume Next
            Kill(INETFILEPATH & "*.jpg")

            Exit Sub
        Next

    End Sub

    ''' <summary>
    ''' A read-only attribute would make Delete fail, so it is cleared first. A missing file is left
    ''' alone.
    ''' </summary>
    Public Shared Sub DeleteFile(ByVal stFilePath As String)
        ' ファイルの情報を取得する
        Dim cFileInfo As New System.IO.FileInfo(stFilePath)

        If cFileInfo.Exists Then
            '読み取り専用属性があれば、読み取り専用属性を解除する
            If (cFileInfo.Attributes And IO.FileAttributes.ReadOnly) = _
                IO.FileAttributes.ReadOnly Then

                cFileInfo.Attributes = IO.FileAttributes.Normal
            End If
            'ファイルを削除する
            cFileInfo.Delete()
        End If
    End Sub

    Private Sub SetFormSetting()
        ' The cancel button and its separator appear only when CancelAvailable is "1".
        ' SearchStatus "1" picks the taller layout.
        If CancelAvailable = "1" Then
            ToolStripButton1.Visible = True
            ToolStripSeparator8.Visible = True

        Else
            ToolStripButton1.Visible = False
            ToolStripSeparator8.Visible = False
        End If

        If SearchStatus = "1" Then
            Me.Height = 183
        Else
            Me.Height = 131
        End If
    End Sub
    ''' <summary>
    ''' This returns the directory of the running assembly. It is the base for the system folder,
    ''' the placeholder image and the thumbnail file.
    ''' </summary>
    Public Shared Function GetAppPath() As String


        Return GetDirectoryName(GetExecutingAssembly().Location)

    End Function

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' The loops only see this click because they call DoEvents between items.
        CateLoadCancelFlg = False


    End Sub

    Private Sub ThumbNailClearProc()
        Dim NewTumFileNum As Integer
        NewTumFileNum = FreeFile()

        ' Opening for Output truncates the file to empty, so each run's thumbnail HTML starts
        ' fresh.
        FileOpen(NewTumFileNum, INETTHUMBNAIL, OpenMode.Output)

        FileClose(NewTumFileNum)
    End Sub

    ''' <summary>
    ''' The whole run happens inside one tick. It fetches the first page, loops over later pages,
    ''' picks the detailed or fast parser, builds thumbnails when deferred, shows the result balloon
    ''' and then closes the form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim CompletMessageTime As Integer
        Dim CancelMessageTime As Integer

        ' The popup times are settings in seconds, and ShowBalloonTip takes milliseconds.
        CompletMessageTime = CompletPopTimer * 1000
        CancelMessageTime = CancelPopTimer * 1000

        Dim ii As Integer

        If FirstFlg <> 9 Then
            FirstFlg = 9

            ' The globals are cleared so that an "" GlobalAllPages after the first fetch signals
            ' failure.
            GlobalNextURL = ""
            GlobalSyouhinCnt = ""
            GlobalAllPages = ""

            Call ThumbNailClearProc()

            Call MainFormEnableSetProc(False)
            SetDispCategory()

            Call FirstCategoryDownload()

            Dim LoopCount As Integer
            LoopCount = 0


            ' "" means the first fetch set no page count.
            If GlobalAllPages = "" Or Val(GlobalAllPages) < -1 Then

                If SearchFailurePop = "1" Then
                    GodHand_A.NotifyIcon1.ShowBalloonTip(4000, "カテゴリの取得に失敗しました", "ステータス　 【 " & CategoryErrMsg & " 】", ToolTipIcon.Error)
                End If

                If ImgIndication <> "0" Then
                    If DownLoadType = "1" Then
                        Call ChangesListPictures()
                    End If
                End If


            Else
                ' The page count string is converted when assigned to the Integer progress
                ' properties.
                ProgressBar1.Maximum = GlobalAllPages
                ProgressBar1.Value = LoopCount
                GlobalInfoPages = GlobalAllPages

                If GlobalNextURL <> "" Then

                    For ii = 1 To CInt(Val(GlobalAllPages))

                        ' Before each page after the first, an already requested cancel ends the
                        ' loop. If ChangeStageMsg is 1, the user is also asked whether to
                        ' continue.
                        If ii > 1 Then
                            If ChangeStageMsg = 1 Then
                                If Not CateLoadCancelFlg Then
                                    Exit For
                                End If
                                Dim YesNo As Integer
                                ' MsgBoxResult.No and DialogResult.No both have the value 7, so
                                ' the comparison matches a No answer.
                                YesNo = MsgBox("全 " & CStr(ii - 1) & " ページの取得が完了しました。" & vbLf & vbCr & "引き続き " & CStr(ii) & " ページ目の取得を行いますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "取得ページ切替確認")
                                If YesNo = DialogResult.No Then
                                    Exit For
                                End If
                            End If
                        End If

                        ' Page 1 was fetched before the loop. Later pages re-run
                        ' FirstCategoryDownload on GlobalKensakuURL, which the previous pass set
                        ' to the next-page URL.
                        If ii > 1 Then
                            Call FirstCategoryDownload()
                        End If
                        ToolStripLabel7.Text = "[" & GlobalAllPages & "]ページ中[" & CStr(ii) & "]ページ目 取得中"

                        Call SetDispCategory_Add()
                        If Not CateLoadCancelFlg Then
                            Exit For
                        End If

                        LoopCount += 1

                        ' The bar value is clamped so that it never passes the maximum set from
                        ' the page count.
                        If GlobalAllPages < LoopCount Then
                            ProgressBar1.Value = GlobalAllPages
                        Else
                            ProgressBar1.Value = LoopCount
                        End If


                        ' SearchSpeedPlus "0" uses detailed item pages and "1" uses the list-only
                        ' parser. Any other value uses the list-only parser with ListView updates
                        ' suspended until it finishes.
                        If SearchSpeedPlus = "0" Then
                            Call MainCategoryDownloadProc(GlobalKensakuURL, GlobalSyouhinCnt)

                        ElseIf SearchSpeedPlus = "1" Then
                            Call MainCategoryDownloadProc2(GlobalKensakuURL, GlobalSyouhinCnt)

                        Else
                            GodHand_A.ListView1.BeginUpdate()

                            Call MainCategoryDownloadProc2(GlobalKensakuURL, GlobalSyouhinCnt)

                            GodHand_A.ListView1.EndUpdate()
                        End If

                        ' With no next link, paging stops even if the page counter has not reached
                        ' GlobalAllPages.
                        If GlobalNextURL = "" Then
                            Exit For
                        Else
                            GlobalKensakuURL = GlobalNextURL
                        End If
                        If Not CateLoadCancelFlg Then
                            Exit For
                        End If
                    Next
                Else

                    ' The single-page path needs no next URL and fills the page bar at once.
                    ToolStripLabel7.Text = "[" & GlobalAllPages & "]ページ中[1]ページ目 取得中"

                    ProgressBar1.Value = CInt(GlobalAllPages)

                    If SearchSpeedPlus = "0" Then
                        Call MainCategoryDownloadProc(GlobalKensakuURL, GlobalSyouhinCnt)
                    ElseIf SearchSpeedPlus = "1" Then
                        Call MainCategoryDownloadProc2(GlobalKensakuURL, GlobalSyouhinCnt)
                    Else
                        GodHand_A.ListView1.BeginUpdate()

                        Call MainCategoryDownloadProc2(GlobalKensakuURL, GlobalSyouhinCnt)

                        GodHand_A.ListView1.EndUpdate()
                    End If


                End If

                GodHand_A.NotifyIcon1.Visible = True

                ' In deferred mode the thumbnails are built only after the detailed parser, since
                ' only it queues image downloads.
                If ImgIndication <> "0" Then
                    If DownLoadType = "1" Then 'ロード完了後

                        If SearchSpeedPlus = "0" Then
                            ChangesListPictures()
                            GodHand_A.ListView1.Refresh()
                        End If
                    End If
                End If


                ' True here means the run was not cancelled. The cancel balloon reports ii as the
                ' page count reached.
                If CateLoadCancelFlg = True Then
                    If SearchEndPop = "1" Then
                        GodHand_A.NotifyIcon1.ShowBalloonTip(CompletMessageTime, "カテゴリの取得が完了しました", "取得カテゴリ　 【 " & GlobalKensakuName & " 】" & vbLf & vbCr & "取得商品件数　 【 全 " & GodHand_A.ListView1.Items.Count & " 件 】" & vbLf & vbCr & "取得ページ数　 【 全 " & GlobalAllPages & " ページ 】", ToolTipIcon.Info)
                    End If
                Else
                    If SearchCancelPop = "1" Then
                        GodHand_A.NotifyIcon1.ShowBalloonTip(CancelMessageTime, "処理がキャンセルされました", "取得カテゴリ　 【 " & GlobalKensakuName & " 】" & vbLf & vbCr & "取得商品件数　 【 全 " & GodHand_A.ListView1.Items.Count & " 件 】" & vbLf & vbCr & "取得ページ数　 【 全 " & ii & " ページ 】", ToolTipIcon.Info)
                    End If
                End If

            End If

            ' The globals are cleared for the next run, the main form is re-enabled, this form
            ' closes and focus returns to the main window.
            Call SetListViewColor()
            GlobalKensakuPath = ""
            GlobalKensakuName = ""
            GlobalKensakuURL = ""
            GlobalNextURL = ""
            GlobalSyouhinCnt = ""
            GlobalAllPages = ""
            FirstFlg = 0

            Call MainFormEnableSetProc(True)
            GodHand_A.ToolStripStatusLabel1.Text = "完了"
            GodHand_A.ToolStripStatusLabel1.Image = My.Resources.ftp_normal_b
            Me.Close()

            GodHand_A.Activate()

        End If

    End Sub


    ''' <summary>
    ''' It runs after all rows exist and gives each row a thumbnail from "&lt;ID&gt;.jpg" in the
    ''' temp folder, or the placeholder if that file is missing. The main window and the list are
    ''' disabled and hidden while it works, and a failure loop can end the whole pass early.
    ''' </summary>
    Private Sub ChangesListPictures()
        Dim listview_cnt As Integer
        Dim JpgFileName As String
        Dim RetryCnt As Integer
        Dim ItemName As String = ""
        Dim localinetfilestr As String
        Dim width As Integer
        Dim height As Integer
        Dim img As Image
        Dim canvas As Image

        JpgFileName = ""
        PictureCnt = 0
        On Error Resume Next
        ' Under Resume Next, an empty list makes these lines fail silently and the loop below runs
        ' zero times.
        GodHand_A.ListView1.Items(0).Selected = True
        ProgressBar2.Maximum = GodHand_A.ListView1.Items.Count - 1
        ProgressBar2.Value = 0
        ToolStripLabel9.Text = "画像展開中....."
        GodHand_A.ListView1.GridLines = False
        GodHand_A.ListView1.Visible = False
        GodHand_A.Enabled = False
        Me.Enabled = False


        GodHand_A.ListView1.BeginUpdate()


        For listview_cnt = 0 To GodHand_A.ListView1.Items.Count - 1

            ' Column 1 holds the auction ID, which is also the image file name written by the
            ' download step.
            ItemName = GodHand_A.ListView1.Items(listview_cnt).SubItems(1).Text

            If Not System.IO.File.Exists(INETFILEPATH & ItemName & ".jpg") Then
                JpgFileName = "None"

                If Not System.IO.File.Exists(INETFILEPATH & "None.jpg") Then
                    FileCopy(INETRIREKI & "dat\None.jpg", INETFILEPATH & "None.jpg")
                End If
            Else
                JpgFileName = ItemName
            End If

            ' The trailing backslash is dropped before Path.Combine joins the folder and the file
            ' name.
            localinetfilestr = Mid(INETFILEPATH, 1, INETFILEPATH.Length - 1)
            width = CInt(Val(ImgPixel))
            height = CInt(Val(ImgPixel))

            GodHand_A.AuctionPic.ImageSize = New Size(width, height)

            GodHand_A.ListView1.SmallImageList = GodHand_A.AuctionPic

            GodHand_B.Text = "画像展開中[" & JpgFileName & ".jpg]"

            ' After any failure JpgFileName becomes "None", so the retry loads the placeholder.
            ' The code sleeps 100 ms while RetryCnt is below 20, makes sure the placeholder exists
            ' at 20, and on the 21st failure jumps to RetryOver, which ends the pass for all
            ' remaining rows.
            RetryCnt = 0
            Do
                img = Image.FromFile(Path.Combine(localinetfilestr, JpgFileName & ".jpg"))
                canvas = createThumbnail(img, width, height)
                img.Dispose()
                If Err.Number <> 0 Then
                    Err.Clear()
                    RetryCnt += 1
                    If RetryCnt < 20 Then
                        System.Threading.Thread.Sleep(100)
                    End If
                    If RetryCnt = 20 Then
                        JpgFileName = "None"
                        If Not System.IO.File.Exists(INETFILEPATH & "None.jpg") Then
                            FileCopy(INETRIREKI & "dat\None.jpg", INETFILEPATH & "None.jpg")
                        End If
                    End If
                    If RetryCnt > 20 Then
                        GoTo RetryOver
                    End If
                    JpgFileName = "None"
                Else
                    Exit Do
                End If
            Loop

            ' Keys are consecutive strings starting at "0", matching the ImageKey set on the same
            ' row.
            GodHand_A.AuctionPic.Images.Add(CStr(PictureCnt), canvas)
            GodHand_A.ListView1.Items(listview_cnt).ImageKey = CStr(PictureCnt)
            PictureCnt += 1

            If ProgressBar2.Maximum < listview_cnt Then
                ' This form's own bar, not GodHand_B's.
                ProgressBar2.Value = ProgressBar2.Maximum
            Else
                ProgressBar2.Value = listview_cnt
            End If
            GodHand_A.ListView1.Refresh()

        Next listview_cnt

RetryOver:
        GodHand_A.ListView1.EndUpdate()


        Me.Enabled = True
        GodHand_A.Enabled = True
        GodHand_A.ListView1.Visible = True

        If DrawGrdLine = "1" Then
            GodHand_A.ListView1.GridLines = True
        End If
    End Sub

    ''' <summary>
    ''' It loads one image from the temp folder, shrinks it to the ImgPixel square and adds it under
    ''' key PictureCnt, then increments PictureCnt. It has no error handler, so a failed load
    ''' returns to the caller's Resume Next before PictureCnt advances.
    ''' </summary>
    Private Sub OnTimeGetPictureProc(ByVal JpegName As String)
        Dim localinetfilestr As String
        Dim width As Integer 'Width(These Var are thumbnailimage in a defined.)
        Dim height As Integer 'Height
        Dim img As Image                     'read the image
        Dim canvas As Image                 'Make thumbnail in this image here, and then return of function.

        localinetfilestr = INETFILEPATH

        localinetfilestr = Mid(localinetfilestr, 1, localinetfilestr.Length - 1)

        width = Val(ImgPixel)
        height = Val(ImgPixel)

        GodHand_A.AuctionPic.ImageSize = New Size(width, height)

        GodHand_A.ListView1.SmallImageList = GodHand_A.AuctionPic

        img = Image.FromFile(Path.Combine(localinetfilestr, JpegName & ".jpg"))
        'thumbnail create -> canvas
        canvas = createThumbnail(img, width, height)
        img.Dispose()
        'add image list
        GodHand_A.AuctionPic.Images.Add(CStr(PictureCnt), canvas)


        PictureCnt += 1

    End Sub

    ''' <summary>
    ''' Rows are repainted from the top, alternating between the reverse colour on even rows and the
    ''' background colour on odd rows. This happens only when DrowGrdRevers is "1". An empty list
    ''' returns at once.
    ''' </summary>
    Private Sub SetListViewColor()
        Dim i As Integer
        Dim ReverseColorFlg As Boolean
        ReverseColorFlg = True

        If GodHand_A.ListView1.Items.Count = 0 Then
            Exit Sub
        End If

        With GodHand_A.ListView1
            If DrowGrdRevers = "1" Then ' リバースする時
                For i = 0 To GodHand_A.ListView1.Items.Count - 1
                    If ReverseColorFlg Then
                        RGBCutData = Trim(ListReversColRGB)
                        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorB = Trim(RGBCutData)
                        GodHand_A.ListView1.Items(i).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                        RGBCutData = ""
                        ReverseColorFlg = False
                    Else
                        RGBCutData = Trim(ListBackColorRGB)
                        RGBColorR = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorG = Mid(RGBCutData, 1, InStr(RGBCutData, ",") - 1)
                        RGBCutData = Mid(RGBCutData, InStr(RGBCutData, ",") + 1)
                        RGBColorB = Trim(RGBCutData)
                        GodHand_A.ListView1.Items(i).BackColor = Color.FromArgb(Val(RGBColorR), Val(RGBColorG), Val(RGBColorB))
                        RGBCutData = ""
                        ReverseColorFlg = True

                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' With SearchAllEnabled "0", only the listed controls are toggled, and one save menu item is
    ''' shown or hidden instead of enabled. Any other value enables or disables the whole main form.
    ''' </summary>
    Private Sub MainFormEnableSetProc(ByVal SetEnable As Boolean)

        With GodHand_A

            If SearchAllEnabled = "0" Then
                .実行BToolStripMenuItem.Enabled = SetEnable
                .TreeView1.Enabled = SetEnable
                .終了XToolStripMenuItem1.Enabled = SetEnable
                .ファイルFToolStripMenuItem.Enabled = SetEnable
                .YahooオークションToolStripMenuItem.Enabled = SetEnable
                .ToolStripComboBox1.Enabled = SetEnable
                .ToolStripButton1.Enabled = SetEnable
                .ToolStripButton2.Enabled = SetEnable
                .ToolStripButton4.Enabled = SetEnable
                .ToolStripButton5.Enabled = SetEnable
                .リストデータの保存PToolStripMenuItem.Enabled = SetEnable
                .リストデータの保存PToolStripMenuItem1.Visible = SetEnable
                .Jikkou.Enabled = SetEnable
                .ToolStripButton6.Enabled = SetEnable
                .システム設定OToolStripMenuItem.Enabled = SetEnable
            Else
                .Enabled = SetEnable
            End If

        End With
    End Sub

    Private Sub SetFormPoint()
        Dim rcWork As Rectangle

        'プライマリスクリーンのワークエリア(スタートバー以外)
        rcWork = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
        ' The form is placed in the bottom-right corner of the primary screen's working area,
        ' which excludes the taskbar.
        Me.Left = rcWork.Width - Me.Width
        Me.Top = rcWork.Height - Me.Height


    End Sub

End Class
