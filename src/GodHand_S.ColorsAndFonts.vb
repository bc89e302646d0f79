' Builds and drives the settings screen of this form: a tree whose node names choose which of nine
' panels is shown, a login-ID drop-down filled from the file named by INETUSERID, seven
' owner-drawn color pickers and three font dialogs. SetColorCombo creates the pickers at run time,
' fills them through InitColorCombo and then sets each SelectedIndex from a stored value. Setting
' that index raises the matching SelectedIndexChanged handler, which applies the color to the
' tree, list or form and updates a swatch label. The color handlers share GetForeColor's 0.4
' brightness threshold for choosing black or white text. The font buttons write the chosen font
' straight into the sample labels and target controls.
Option Explicit On
Imports System
Imports Microsoft.Win32
Imports System.IO
Imports System.Collections.Generic
Imports System.Web


Partial Public Class GodHand_S
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each case below calls all nine PanelVisibleProc routines, so one panel ends up shown and the
    ''' rest hidden. A node whose Name matches no case leaves the panels as they were.
    ''' </summary>
    Private Sub TreeView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseUp

        ' A mouse-up over an empty area with nothing selected exits here, before the Select Case
        ' reads .Name.
        If TreeView1.SelectedNode Is Nothing Then Exit Sub


        ' The choice goes by the node's Name key, not its Text, so renaming a node's caption does
        ' not change which panel opens.
        Select Case TreeView1.SelectedNode.Name

            ' Several pairs of names, such as "1" and "2", open the same panel.
            Case "1", "2"
                PanelVisibleProc_1(True)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

            Case "3", "4"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(True)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

            Case "5"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(True)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

            Case "6", "7"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(True)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

            Case "8", "9"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(True)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

            Case "10"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(True)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

            Case "11", "12"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(True)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

            Case "13"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(True)
                PanelVisibleProc_9(False)

            Case "14", "15"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(True)

            ' Nodes "16" and "17" pass False to all nine routines, so no panel is left visible.
            Case "16", "17"
                PanelVisibleProc_1(False)
                PanelVisibleProc_2(False)
                PanelVisibleProc_3(False)
                PanelVisibleProc_4(False)
                PanelVisibleProc_5(False)
                PanelVisibleProc_6(False)
                PanelVisibleProc_7(False)
                PanelVisibleProc_8(False)
                PanelVisibleProc_9(False)

        End Select

    End Sub


#Region "メイン"

    ''' <summary>
    ''' Fills ComboBox3 with one "id/password" entry per line of the INETUSERID file and counts the
    ''' lines in i. When at least one line was read, no item is selected here and CheckBox22 is left
    ''' unchanged.
    ''' </summary>
    Private Sub SetUserIDDrop()

        Dim li_buffer As String = ""
        Dim i As Integer = 0
        Dim uname As String = ""
        Dim userpass As String = ""

        ' Clearing first means a second call rebuilds the list instead of appending duplicates.
        ComboBox3.Items.Clear()

        ' FileOpen is outside the Try, so if opening fails the exception reaches the caller and
        ' the Finally below does not run. File number 1 is fixed, so it must not already be open
        ' elsewhere when this runs.
        FileOpen(1, INETUSERID, OpenMode.Input, OpenAccess.Default, OpenShare.Default)

        Try
            ' An empty file skips the loop and leaves i at 0.
            Do Until EOF(1)
                li_buffer = LineInput(1)

                ' Each line must hold at least two ";\%" separators: the ID before the first, the
                ' password as ActID.dat keeps it between the first and second. Without the second,
                ' InStr returns 0, Mid gets a length of -1 and throws; file number 1 is still
                ' closed. Example: "id;\%pw;\%rest" becomes "id/pw".
                uname = Mid(li_buffer, 1, InStr(li_buffer, ";\%") - 1)
                li_buffer = Mid(li_buffer, InStr(li_buffer, ";\%") + 3)
                userpass = Mid(li_buffer, 1, InStr(li_buffer, ";\%") - 1)

                ComboBox3.Items.Add(uname & "/" & userpass)

                i = i + 1


            Loop
        Finally
            ' Runs whether the loop ends at EOF or a line throws, so file number 1 is freed for
            ' later FileOpen calls.
            FileClose(1)
        End Try


        ' When nothing was read, a single placeholder item is added and selected, and CheckBox22
        ' is disabled, so ComboBox3 cannot be enabled through that box.
        If i = 0 Then
            ComboBox3.Items.Add("ログインＩＤ未登録")
            ComboBox3.SelectedIndex = 0
            CheckBox22.Enabled = False
            Exit Sub
        End If

    End Sub

#End Region

#Region "カレントパス取得関数"
    ''' <summary>
    ''' Shared, so it works without a form instance. It returns the folder of the assembly file
    ''' holding this code, with no trailing separator: "C:\App\x.exe" gives "C:\App".
    ''' </summary>
    Public Shared Function GetAppPath() As String
        ' 実行中のアセンブリの情報を取得 
        Dim myAssembly As System.Reflection.Assembly = _
            System.Reflection.Assembly.GetExecutingAssembly()
        ' アセンブリの場所を取得 
        Dim filePath As String = myAssembly.Location
        ' ここにファイル名まで含まれるので、ディレクトリだけを返す 
        Return System.IO.Path.GetDirectoryName(filePath)
    End Function
#End Region

#Region "ログインID切替"

    ''' <summary>
    ''' The check box both enables ComboBox3 and resets it to the first entry, so every toggle, on
    ''' or off, lands on item 0.
    ''' </summary>
    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        ComboBox3.Enabled = CheckBox22.Checked
        ComboBox3.SelectedIndex = 0
    End Sub

#End Region

#Region "色設定"

    ''' <summary>
    ''' Creates seven label and picker pairs at run time and places them in three group boxes. Each
    ''' Location is relative to its group box, so pickers in different boxes can share (180,15).
    ''' Every picker is a DropDownList with OwnerDrawFixed, so items are painted only by
    ''' colorCombo_DrawItem.
    ''' </summary>
    Private Sub SetColorCombo()

        '[System.EnumのGetNamesを使用]
        Me.SuspendLayout()

        '色設定ラベル作成
        labelExplanation = New Label
        labelExplanation2 = New Label
        labelExplanation3 = New Label
        labelExplanation4 = New Label
        labelExplanation5 = New Label
        labelExplanation6 = New Label
        labelExplanation7 = New Label

        '色設定ラベル　コントロールの位置指定
        labelExplanation.Location = New Point(10, 22)
        labelExplanation2.Location = New Point(10, 52)
        labelExplanation3.Location = New Point(10, 22)
        labelExplanation4.Location = New Point(10, 52)
        labelExplanation5.Location = New Point(10, 82)
        labelExplanation6.Location = New Point(10, 22)
        labelExplanation7.Location = New Point(10, 52)


        '色設定ラベル　素ラベルの幅に合わせて拡張
        labelExplanation.AutoSize = True
        labelExplanation2.AutoSize = True
        labelExplanation3.AutoSize = True
        labelExplanation4.AutoSize = True
        labelExplanation5.AutoSize = True
        labelExplanation6.AutoSize = True
        labelExplanation7.AutoSize = True

        '色設定ラベル文字列設定
        labelExplanation.Text = "ツリー背景色"
        labelExplanation2.Text = "ツリー文字色"
        labelExplanation3.Text = "リスト背景色"
        labelExplanation4.Text = "リスト文字色"
        labelExplanation5.Text = "リスト反転色"
        labelExplanation6.Text = "メイン背景色"
        labelExplanation7.Text = "メイン文字色"


        colorCombo = New ComboBox()
        colorCombo.Location = New Point(180, 15)
        ' Six pixels above the font height give the 2-pixel inset frame in DrawItem room around
        ' the text.
        colorCombo.ItemHeight = colorCombo.Font.Height + 6
        colorCombo.Size = New Size(150, 20)

        colorCombo2 = New ComboBox()
        colorCombo2.Location = New Point(180, 45)
        colorCombo2.ItemHeight = colorCombo2.Font.Height + 6
        colorCombo2.Size = New Size(150, 20)

        colorCombo3 = New ComboBox()
        colorCombo3.Location = New Point(180, 15)
        colorCombo3.ItemHeight = colorCombo3.Font.Height + 6
        colorCombo3.Size = New Size(150, 20)

        colorCombo4 = New ComboBox()
        colorCombo4.Location = New Point(180, 45)
        colorCombo4.ItemHeight = colorCombo4.Font.Height + 6
        colorCombo4.Size = New Size(150, 20)

        colorCombo5 = New ComboBox()
        colorCombo5.Location = New Point(180, 75)
        colorCombo5.ItemHeight = colorCombo5.Font.Height + 6
        colorCombo5.Size = New Size(150, 20)

        colorCombo6 = New ComboBox()
        colorCombo6.Location = New Point(180, 15)
        colorCombo6.ItemHeight = colorCombo6.Font.Height + 6
        colorCombo6.Size = New Size(150, 20)

        colorCombo7 = New ComboBox()
        colorCombo7.Location = New Point(180, 45)
        colorCombo7.ItemHeight = colorCombo7.Font.Height + 6
        colorCombo7.Size = New Size(150, 20)

        colorCombo.DropDownStyle = ComboBoxStyle.DropDownList
        colorCombo.DrawMode = DrawMode.OwnerDrawFixed
        colorCombo2.DropDownStyle = ComboBoxStyle.DropDownList
        colorCombo2.DrawMode = DrawMode.OwnerDrawFixed
        colorCombo3.DropDownStyle = ComboBoxStyle.DropDownList
        colorCombo3.DrawMode = DrawMode.OwnerDrawFixed
        colorCombo4.DropDownStyle = ComboBoxStyle.DropDownList
        colorCombo4.DrawMode = DrawMode.OwnerDrawFixed
        colorCombo5.DropDownStyle = ComboBoxStyle.DropDownList
        colorCombo5.DrawMode = DrawMode.OwnerDrawFixed
        colorCombo6.DropDownStyle = ComboBoxStyle.DropDownList
        colorCombo6.DrawMode = DrawMode.OwnerDrawFixed
        colorCombo7.DropDownStyle = ComboBoxStyle.DropDownList
        colorCombo7.DrawMode = DrawMode.OwnerDrawFixed
        ' The lists must be filled before the SelectedIndex assignments at the end. Setting an
        ' index beyond the item count throws.
        InitColorCombo()

        '群化枠設定の内側にラベルとコンボを設置

        '[TransparentColor属性を設定した時にスタックオーバーフロー発生防止]
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        ' Each AddRange pairs a caption label with its picker. GroupBox9 holds the tree colors,
        ' GroupBox14 the list colors and GroupBox16 the form colors.
        GroupBox9.Controls.AddRange(New System.Windows.Forms.Control() {labelExplanation, colorCombo})
        GroupBox9.Controls.AddRange(New System.Windows.Forms.Control() {labelExplanation2, colorCombo2})
        GroupBox14.Controls.AddRange(New System.Windows.Forms.Control() {labelExplanation3, colorCombo3})
        GroupBox14.Controls.AddRange(New System.Windows.Forms.Control() {labelExplanation4, colorCombo4})
        GroupBox14.Controls.AddRange(New System.Windows.Forms.Control() {labelExplanation5, colorCombo5})
        GroupBox16.Controls.AddRange(New System.Windows.Forms.Control() {labelExplanation6, colorCombo6})
        GroupBox16.Controls.AddRange(New System.Windows.Forms.Control() {labelExplanation7, colorCombo7})

        'レイアウト処理再開
        Me.ResumeLayout()

        'ラベルの設定
        colorCombo.SelectedIndex = Val(BackColorCMB)
        ' Val turns each stored string into a number, and that number is used as a position in the
        ' KnownColor name list, not as an RGB value. Each assignment raises that picker's
        ' SelectedIndexChanged, which is how saved colors reach TreeView2, ListView1 and the form
        ' at load time.
        colorCombo2.SelectedIndex = Val(FontColorCMB)
        colorCombo3.SelectedIndex = Val(ListBackColorCMB)
        colorCombo4.SelectedIndex = Val(ListFontColorCMB)
        colorCombo5.SelectedIndex = Val(ListReversColCMB)
        colorCombo6.SelectedIndex = Val(FormBackColorCMB)
        colorCombo7.SelectedIndex = Val(FormFontColorCMB)
    End Sub

    '[Windowフォームカラーコンボの初期化]
    Private Sub InitColorCombo()
        Dim colorItem As String
        ' All seven lists get the same names in the same order, so an index means the same color
        ' in every picker. Stored indexes stay valid only while KnownColor's name order does.
        For Each colorItem In System.Enum.GetNames(GetType(KnownColor))
            colorCombo.Items.Add(colorItem)
            colorCombo2.Items.Add(colorItem)
            colorCombo3.Items.Add(colorItem)
            colorCombo4.Items.Add(colorItem)
            colorCombo5.Items.Add(colorItem)
            colorCombo6.Items.Add(colorItem)
            colorCombo7.Items.Add(colorItem)
        Next colorItem
    End Sub

    '色を描写する
    '[comboBoxのオーナ描写による色表示]
    Private Sub colorCombo_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles colorCombo.DrawItem, colorCombo2.DrawItem, colorCombo3.DrawItem, colorCombo4.DrawItem, colorCombo5.DrawItem, colorCombo6.DrawItem, colorCombo7.DrawItem

        ' Index -1 arrives when there is no item to paint, for example an empty edit area, and
        ' Items(-1) would throw.
        If e.Index = -1 Then Exit Sub

        'イベントの発生しているコンボボックスを取得する
        Dim colorCombo As ComboBox = CType(sender, ComboBox)

        ''コンボボックスで現在選択されている色を取得する
        Dim bgColor As Color = System.Drawing.Color.FromName(colorCombo.Items(e.Index).ToString)

        ' The frame is drawn on an offscreen bitmap whose origin is the item's top-left corner, so
        ' it is placed at (2,2) rather than at e.Bounds. For bounds of 146 by 21 the frame is
        ' 2,2,142,17 and the text starts at 3,3. The bitmap is then copied onto e.Bounds in one
        ' DrawImage.
        Dim frameRect As New Rectangle(2, 2, e.Bounds.Width - 4, _
                e.Bounds.Height - 4)


        '文字列を描写する位置を決定する
        Dim itemLeft As PointF = New PointF(frameRect.Left + 1, frameRect.Top + 1)

        'Graphicsオブジェクトを作成する
        '1. BitMapクラスをnewする
        Dim Bm As New Bitmap(e.Bounds.Width, e.Bounds.Height)
        '2. Graphicsクラスの中にBitMapを追加する
        Dim g As Graphics = Graphics.FromImage(Bm)

        'Brushオブジェクトを作成する
        Dim textBrush As Brush = New SolidBrush(GetForeColor(bgColor))

        '枠描写・色描写
        DrawFrameBox(g, Color.Black, bgColor, frameRect)
        '色名を描く
        g.DrawString(bgColor.Name, colorCombo.Font, textBrush, itemLeft)

        '作成したBitmapをここに貼り付け
        e.Graphics.DrawImage(Bm, e.Bounds)

        ' The brush, the Graphics and the bitmap are created on every paint of every item, so each
        ' is disposed here before the next item is drawn.
        textBrush.Dispose()
        g.Dispose()
        Bm.Dispose()
    End Sub

    'この時点で色を設定する
    '[ColorComboとユーザ定義のボタンで共通[
    Private Sub colorCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorCombo.SelectedIndexChanged

        '========================================================
        'ツリー背景色
        '表示されたカラーコードに色を設定する
        Try
            ' The tree background picker. The swatch label Label19 and TreeView2 get the chosen
            ' color, and Label19 shows it as "R,G,B".
            Dim valueColor As Color

            'イベントの発生しているコンボボックスを取得する
            Dim colorCombo As ComboBox = CType(sender, ComboBox)
            ' SelectedItem is an Object holding a KnownColor name, so FromName always finds a
            ' known color. Navy, for example, yields 0,0,128.
            valueColor = Color.FromName(colorCombo.SelectedItem)
            Label19.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            'ラベル色も設定するほうが良い = 2006/08/29
            TreeView2.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            ' The caption's text color comes from the form's current BackColor, not from the
            ' chosen color, so it stays readable against the group box behind it. Any exception in
            ' this block is discarded, leaving earlier assignments in place.
            Label19.Text = valueColor.R & "," & valueColor.G & "," & valueColor.B
            '説明ラベルの色をオラクル反転に設定
            labelExplanation.ForeColor = GetForeColor(BackColor)

            '輝度が高い場合は黒を低い場合は白を色コードに設定する
            '輝度0に近いほど黒くなり、1に近いほど白くなる
            If valueColor.GetBrightness() >= 0.4 Then
                ' The same 0.4 rule as GetForeColor. Navy has brightness about 0.25, so its
                ' numbers are shown in white.
                Label19.ForeColor = Color.Black
            Else
                Label19.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub
    '====================================
    'ツリー文字色
    Private Sub colorCombo2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorCombo2.SelectedIndexChanged

        '表示されたカラーコードに色を設定する
        Try
            Dim valueColor As Color

            'イベントの発生しているコンボボックスを取得する
            Dim colorCombo As ComboBox = CType(sender, ComboBox)

            ' The tree text picker. The chosen color becomes TreeView2.ForeColor and fills Label20
            ' as a swatch, and Label20's own text is set black or white against it.
            valueColor = Color.FromName(colorCombo.SelectedItem)
            Label20.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            'ラベル色も設定するほうが良い = 2006/08/29
            TreeView2.ForeColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            Label20.Text = valueColor.R & "," & valueColor.G & "," & valueColor.B
            '説明ラベルの色をオラクル反転に設定
            labelExplanation2.ForeColor = GetForeColor(BackColor)

            '輝度が高い場合は黒を低い場合は白を色コードに設定する
            '輝度0に近いほど黒くなり、1に近いほど白くなる
            If valueColor.GetBrightness() >= 0.4 Then
                Label20.ForeColor = Color.Black
            Else
                Label20.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    'リスト背景色
    Private Sub colorCombo3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorCombo3.SelectedIndexChanged

        '表示されたカラーコードに色を設定する
        Try
            Dim valueColor As Color

            'イベントの発生しているコンボボックスを取得する
            Dim colorCombo As ComboBox = CType(sender, ComboBox)
            ' The list background picker. Its color goes to ListView1.BackColor and to the Label32
            ' swatch.
            valueColor = Color.FromName(colorCombo.SelectedItem)
            Label32.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            'ラベル色も設定するほうが良い = 2006/08/29
            ListView1.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            Label32.Text = valueColor.R & "," & valueColor.G & "," & valueColor.B
            '説明ラベルの色をオラクル反転に設定
            labelExplanation3.ForeColor = GetForeColor(BackColor)

            '輝度が高い場合は黒を低い場合は白を色コードに設定する
            '輝度0に近いほど黒くなり、1に近いほど白くなる
            If valueColor.GetBrightness() >= 0.4 Then
                Label32.ForeColor = Color.Black
            Else
                Label32.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    'リスト文字色
    Private Sub colorCombo4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorCombo4.SelectedIndexChanged

        '表示されたカラーコードに色を設定する
        Try


            Dim valueColor As Color

            'イベントの発生しているコンボボックスを取得する
            Dim colorCombo As ComboBox = CType(sender, ComboBox)
            ' The list text picker. Its color goes to ListView1.ForeColor and to the Label33
            ' swatch.
            valueColor = Color.FromName(colorCombo.SelectedItem)
            Label33.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            'ラベル色も設定するほうが良い = 2006/08/29
            ListView1.ForeColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            Label33.Text = valueColor.R & "," & valueColor.G & "," & valueColor.B
            '説明ラベルの色をオラクル反転に設定
            labelExplanation4.ForeColor = GetForeColor(BackColor)

            '輝度が高い場合は黒を低い場合は白を色コードに設定する
            '輝度0に近いほど黒くなり、1に近いほど白くなる
            If valueColor.GetBrightness() >= 0.4 Then
                Label33.ForeColor = Color.Black
            Else
                Label33.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    'リスト反転色
    Private Sub colorCombo5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorCombo5.SelectedIndexChanged

        '表示されたカラーコードに色を設定する
        Try


            Dim valueColor As Color


            'イベントの発生しているコンボボックスを取得する
            Dim colorCombo As ComboBox = CType(sender, ComboBox)

            ' For the list highlight picker, only the Label34 swatch and its caption change; this
            ' handler assigns the color to no other control.
            valueColor = Color.FromName(colorCombo.SelectedItem)
            Label34.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            Label34.Text = valueColor.R & "," & valueColor.G & "," & valueColor.B
            '説明ラベルの色をオラクル反転に設定
            labelExplanation5.ForeColor = GetForeColor(BackColor)

            '輝度が高い場合は黒を低い場合は白を色コードに設定する
            '輝度0に近いほど黒くなり、1に近いほど白くなる
            If valueColor.GetBrightness() >= 0.4 Then
                Label34.ForeColor = Color.Black
            Else
                Label34.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    'メイン背景色変更
    Private Sub colorCombo6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorCombo6.SelectedIndexChanged

        '表示されたカラーコードに色を設定する
        Try
            Dim valueColor As Color


            'イベントの発生しているコンボボックスを取得する
            Dim colorCombo As ComboBox = CType(sender, ComboBox)

            valueColor = Color.FromName(colorCombo.SelectedItem)
            Label35.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            ' The form's BackColor is assigned before GetForeColor(BackColor) runs below, so
            ' labelExplanation6 is judged against the new color. The other handlers read whatever
            ' background the form already has.
            BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            Label35.Text = valueColor.R & "," & valueColor.G & "," & valueColor.B
            '説明ラベルの色をオラクル反転に設定
            labelExplanation6.ForeColor = GetForeColor(BackColor)
            '輝度が高い場合は黒を低い場合は白を色コードに設定する
            '輝度0に近いほど黒くなり、1に近いほど白くなる
            If valueColor.GetBrightness() >= 0.4 Then
                Label35.ForeColor = Color.Black
            Else
                Label35.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    'メイン文字色変更
    Private Sub colorCombo7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorCombo7.SelectedIndexChanged

        '表示されたカラーコードに色を設定する
        Try
            Dim valueColor As Color


            'イベントの発生しているコンボボックスを取得する
            Dim colorCombo As ComboBox = CType(sender, ComboBox)

            valueColor = Color.FromName(colorCombo.SelectedItem)
            Label36.BackColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            ' Changing the form's ForeColor also changes child controls that have no ForeColor of
            ' their own.
            Me.ForeColor = System.Drawing.Color.FromName(colorCombo.SelectedItem)
            ' Button1 is set back to black right after, so its text color does not follow the
            ' chosen form text color.
            Button1.ForeColor = System.Drawing.Color.Black
            Label36.Text = valueColor.R & "," & valueColor.G & "," & valueColor.B
            '説明ラベルの色をオラクル反転に設定
            labelExplanation7.ForeColor = GetForeColor(BackColor)
            '輝度が高い場合は黒を低い場合は白を色コードに設定する
            '輝度0に近いほど黒くなり、1に近いほど白くなる
            If valueColor.GetBrightness() >= 0.4 Then
                Label36.ForeColor = Color.Black
            Else
                Label36.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    '色枠描写
    '[色の取得]
    Private Function GetForeColor(ByVal itemColor As Color) As Color
        '輝度が高い場合は黒を低い場合は白を色コードに設定する
        '輝度0に近いほど黒くなり、1に近いほど白くなる
        If itemColor.GetBrightness() >= 0.4 Then
            ' GetBrightness is the HSL lightness (max+min)/2 of the RGB parts on a 0 to 1 scale.
            ' Yellow 255,255,0 gives 0.5, so black; Navy 0,0,128 gives about 0.25, so white; mid
            ' gray 128,128,128 gives about 0.50, so black.
            Return Color.Black
        End If
        Return Color.White
    End Function

    '枠を描写する
    Private Sub DrawFrameBox(ByVal g As Graphics, ByVal frameColor As Color, ByVal backColor As Color, ByVal rect As Rectangle)

        ' The rectangle is filled first and outlined second, so the one-pixel outline stays on top
        ' of the fill. Both GDI objects are disposed before returning.
        Dim backBrush As Brush = New SolidBrush(backColor)
        Dim framePen As New Pen(frameColor)

        g.FillRectangle(backBrush, rect)
        g.DrawRectangle(framePen, rect)

        framePen.Dispose()
        backBrush.Dispose()

    End Sub


#End Region

#Region "フォント設定"

    ''' <summary>
    ''' Opens TreeFont on the font of the sample label Label23. On OK, both the sample and TreeView2
    ''' take the chosen font; on Cancel, nothing changes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        TreeFont.Font = Label23.Font

        ' レジストリ・ファイルに存在しないフォント名を指定しないように 
        TreeFont.FontMustExist = True
        ' ダイアログボックスに表示する最小、最大サイズを設定 
        TreeFont.MinSize = 8
        ' The dialog offers only sizes from 8 to 15 points.
        TreeFont.MaxSize = 15

        If TreeFont.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' OK ボタンが押された場合 
            Label23.Font = TreeFont.Font
            TreeView2.Font = TreeFont.Font
        End If

    End Sub

    ''' <summary>
    ''' Opens ListFont on Label30's font and applies the choice to Label30 and ListView1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ListFont.Font = Label30.Font

        ' レジストリ・ファイルに存在しないフォント名を指定しないように 
        ListFont.FontMustExist = True
        ' ダイアログボックスに表示する最小、最大サイズを設定 
        ListFont.MinSize = 8
        ListFont.MaxSize = 15

        If ListFont.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' OK ボタンが押された場合 
            Label30.Font = ListFont.Font
            ListView1.Font = ListFont.Font
        End If

    End Sub

    ''' <summary>
    ''' Reuses the ListFont dialog for Label37 and updates only that label. Both Button3 and this
    ''' button load their own label's font into the dialog first, so one choice does not carry over
    ''' to the other button.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ListFont.Font = Label37.Font

        ' レジストリ・ファイルに存在しないフォント名を指定しないように 
        ListFont.FontMustExist = True
        ' ダイアログボックスに表示する最小、最大サイズを設定 
        ListFont.MinSize = 8
        ListFont.MaxSize = 15

        If ListFont.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' OK ボタンが押された場合 
            Label37.Font = ListFont.Font
        End If

    End Sub


#End Region

End Class
