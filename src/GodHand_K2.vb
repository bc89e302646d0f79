Public Class GodHand_K2

    Private Sub GodHand_K2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any way out but 検索 leaves Global_J_URL empty, which the callers take as cancelled.
        Global_J_URL = ""
        Label1.Text = "カテゴリ：" & Global_J_CateType
        Label2.Text = "カテゴリ名：" & Global_J_CateName & "（" & Global_J_CateNo & "）"
        TextBox1.Text = Global_J_Jyouken
    End Sub

    '検索
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Kw As String = Trim(TextBox1.Text)
        ' The site is read in EUC-JP, so the keyword is sent in it: "テスト" becomes "%a5%c6%a5%b9%a5%c8".
        Dim Enc As String = System.Web.HttpUtility.UrlEncode(Kw, System.Text.Encoding.GetEncoding("euc-jp"))

        ' An empty keyword closes like キャンセル.
        If Kw <> "" Then
            If RadioButton3.Checked Then
                Global_J_URL = "http://auctions.yahoo.co.jp/jp/show/searchAuction?userID=" & Enc
            Else
                ' The callers put "<site>/jp/search/auc?" in front. The "&" after the number is
                ' what the history reads auccat back by.
                Global_J_URL = "p=" & Enc & "&auccat=" & Global_J_CateNo & "&alocale=0jp"
                If RadioButton2.Checked Then
                    Global_J_URL = "Kuro:" & Global_J_URL
                End If
            End If
            ' The log line, as CategoryKensaku_All builds it: date, path without the root, keyword.
            Global_J_Print = Now.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture) & "%$|" & _
                Mid(Global_J_CateType, InStr(Global_J_CateType, "\") + 1) & "%$|" & Kw
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
