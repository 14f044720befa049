' Edits per-element display styles and shows a live preview of them. Each name in
' My.Application.ControlList ties three controls together by name: a tab page "TabPage<name>", the
' StyleControl "StyleControl<name>" inside it, and a label "Preview<name>" over the picture box
' previewPicture. The load steps copy the stored configuration into the StyleControls, mirror
' their style onto the labels, and lay out the form around the background image. Dragging a label
' moves an outline panel; on release the position is written back to the StyleControl. OK saves
' through My.Settings and reloads the configuration, and export and import move the styles through
' .vcc XML files.
Imports System.IO
Imports System.Xml.Serialization

Public Class ConfigWindow
    ''' <summary>
    ''' Set only by a left-button press on a preview label and cleared by every mouse release;
    ''' MouseMove moves the outline only while it is True.
    ''' </summary>
    Private _isDraging As Boolean = False
    ''' <summary>
    ''' Mouse position inside the label at the press, in label coordinates; MouseMove subtracts it
    ''' so the outline keeps the same grab offset under the cursor.
    ''' </summary>
    Private _diffPoint As Point

    ''' <summary>
    ''' キャンセルボタンの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub NgButton_Click(sender As Object, e As EventArgs) Handles NgButton.Click
        '殺す：キャンセル
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' The settings are saved and reloaded before DialogResult is set, so the new configuration is
    ''' already in place when the modal dialog returns OK to its caller.
    ''' </summary>
    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        '設定反映
        SaveConfig()
        '殺す：反映
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub ConfigWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The outline panel stays hidden until a drag starts on a preview label.
        DragPanel.Visible = False
        ' The order matters: InitControl moves the labels into previewPicture, and every later
        ' step looks them up in previewPicture.Controls. Handlers are attached before the values
        ' load, so any StyleChange raised by setValue during loading already reaches
        ' StyleControl_StyleChange.
        InitControl()
        AddHandle()
        ShowCurrentConfig()
        ShowPreview()
        ' Runs last because it sizes previewPicture from the image that ShowCurrentConfig has just
        ' set.
        SetControlPosition()
    End Sub
    ''' <summary>
    ''' プレビューのコントロールを初期化
    ''' </summary>
    Private Sub InitControl()

        ' Must run only once: after a label's Parent changes it leaves Me.Controls, so a second
        ' pass would get Nothing from this lookup.
        For Each value As String In My.Application.ControlList
            Dim label As Label = Me.Controls("Preview" & value)
            ' With the picture box as parent, label Location is in picture coordinates and the
            ' transparent background shows the image behind it.
            label.Parent = previewPicture
            label.BackColor = Color.Transparent
            label.FlatStyle = FlatStyle.Flat
            ' The labels start hidden; StyleControl_StyleChange shows those of shown elements, so
            ' that they can be dragged. previewPicture_Paint draws the text.
            label.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' プレビューを表示する
    ''' </summary>
    Private Sub ShowPreview()
        '各種コントロール準備
        For Each value As String In My.Application.ControlList
            ' Copies each StyleControl's Value into the text of its label; the Paint handler draws
            ' from that text.
            Dim label As Label
            Dim styleControl As StyleControl
            'プレビュー用コントロール
            label = previewPicture.Controls("Preview" & value)
            'スタイル管理コントールの実態を作成
            styleControl = TabControls.Controls("TabPage" & value).Controls("StyleControl" & value)
            'プレビュー表示
            label.Text = styleControl.Value
        Next
        ' Refresh repaints at once, so previewPicture_Paint redraws every shown element with the
        ' new text.
        previewPicture.Refresh()
    End Sub

    ''' <summary>
    ''' 現在の設定をコントロールに反映させる
    ''' </summary>
    Private Sub ShowCurrentConfig()
        Dim config As ConfigClass = My.Application.StyleConfig

        '背景画像ファイル情報
        ImageFileName.Text = config.StyleImage
        ' The text box keeps the stored path, while the picture box receives the path returned by
        ' GetImageFile.
        previewPicture.ImageLocation = GetImageFile(ImageFileName.Text)

        '透過色
        TransparentColor.BackColor = config.StyleTransparent

        '各防台設定
        For Each value As String In My.Application.ControlList
            Dim styleControl As StyleControl
            styleControl = TabControls.Controls("TabPage" & value).Controls("StyleControl" & value)
            ' The configuration is indexed by "Style" plus the element name, for example
            ' config("StyleYear") for the element Year.
            styleControl.setValue(config("Style" & value))
        Next
    End Sub

    ''' <summary>
    ''' ユーザーコントロール上でのStyleChangeイベントに条件付け
    ''' </summary>
    Private Sub AddHandle()
        For Each value As String In My.Application.ControlList
            ' DirectCast requires the found control to be a StyleControl, so every ControlList
            ' name needs a matching tab page and StyleControl.
            AddHandler DirectCast(TabControls.Controls("TabPage" & value).Controls("StyleControl" & value), StyleControl).StyleChange, AddressOf StyleControl_StyleChange
            'プレビュー用ラベルのドラッグ
            Dim label As Control = previewPicture.Controls("Preview" & value)
            ' The same three handlers serve every label; each one tells the labels apart by
            ' sender.
            AddHandler label.MouseDown, AddressOf PreviewLabel_MouseDown
            AddHandler label.MouseMove, AddressOf PreviewLabel_MouseMove
            AddHandler label.MouseUp, AddressOf PreviewLabel_MouseUp
        Next
    End Sub

    ''' <summary>
    ''' スタイルの変更を通知されたら、プレビューコントロールのスタイルを更新する。
    ''' </summary>
    ''' <param name="sender"></param>
    Private Sub StyleControl_StyleChange(sender As Object)
        ' The sender's name gives the label to update, for example StyleControlHour becomes
        ' PreviewHour.
        Dim styleControl As StyleControl = sender
        '更新するべきプレビュー用ラベル
        Dim label As Label = previewPicture.Controls(Replace(styleControl.Name, "StyleControl", "Preview"))

        '反映
        label.Visible = styleControl.IsShow
        label.Font = styleControl.StyleFont
        label.ForeColor = styleControl.StyleColor
        ' PointX and PointY are picture-box coordinates, because the label's parent is
        ' previewPicture.
        label.Location = New Point(styleControl.PointX, styleControl.PointY)

        '時間プレビュー更新
        ShowPreview()
    End Sub
    ''' <summary>
    ''' コントロールの状態を保存・適用する
    ''' </summary>
    Private Sub SaveConfig()

        '画像はパスが個々にしか記録しないため、ラベル表示用PictureBoxのパスを利用する
        My.Settings.BackgroundPicture = GetImageFile(previewPicture.ImageLocation)
        ' Colours are stored as HTML colour strings, and SaveConfig and SetXmlStyle both use the
        ' same conversion.
        My.Settings.TranslatorColor = convertRGBtoHTML(TransparentColor.BackColor)

        ' Each setting key is the element name plus a suffix, for example "DayFontSize", so each
        ' combined key must exist in My.Settings.
        Dim styleControl As StyleControl

        '各パラメータをコントロールと同期
        For Each value As String In My.Application.ControlList
            styleControl = TabControls.Controls("TabPage" & value).Controls("StyleControl" & value)
            My.Settings(value & "IsShow") = styleControl.IsShow
            My.Settings(value & "FontName") = styleControl.StyleFont.Name
            ' Enum ToString keeps combined flags in the name form, for example "Bold, Italic".
            My.Settings(value & "FontStyle") = styleControl.StyleFont.Style.ToString()
            ' CInt rounds to nearest with ties to even, so size 9.75 is stored as 10, 10.5 as 10
            ' and 11.5 as 12.
            My.Settings(value & "FontSize") = CInt(styleControl.StyleFont.Size)
            My.Settings(value & "Color") = convertRGBtoHTML(styleControl.StyleColor)
            My.Settings(value & "Format") = styleControl.Format
            My.Settings(value & "Text") = styleControl.TextValue
            My.Settings(value & "PointX") = styleControl.PointX
            My.Settings(value & "PointY") = styleControl.PointY

        Next

        '反映
        My.Settings.Save()
        ' Reload re-reads the stored values just saved, and LoadConfig then rebuilds
        ' My.Application.StyleConfig from them.
        My.Settings.Reload()

        '設定の再読み込み（反映）
        My.Application.LoadConfig()

    End Sub

    ''' <summary>
    ''' プレビューコントロールマウス左クリックでドラッグ開始
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub PreviewLabel_MouseDown(sender As Object, e As MouseEventArgs)
        ' 左ボタンが押されている場合
        If e.Button = MouseButtons.Left Then
            ' Cursor.Current shows the hand only until the next mouse message resets it.
            Cursor.Current = Cursors.Hand

            'ドラッグ開始
            _isDraging = True

            '位置記録
            _diffPoint = e.Location

            ' ドラッグ中のコントロールをもらう
            Dim callBase As Label = CType(sender, Label)

            '表示されているドラッグ中画像の外観をコントロールと同じに
            Dim target As Panel

            ' DragPanel becomes a bordered outline of the same size as the grabbed label inside
            ' the picture box, so it shares the label's coordinate space; the label itself stays
            ' put until release.
            target = DragPanel
            target.BorderStyle = BorderStyle.FixedSingle
            target.Parent = previewPicture
            target.Size = callBase.Size
            target.Location = _diffPoint

            target.Visible = True
            ' BringToFront keeps the outline above every preview label during the drag.
            target.BringToFront()

            '該当タブ選択　Preview<clock style>
            Dim callName As String
            ' Selects the matching tab, for example PreviewMinute selects TabPageMinute.
            callName = Replace(callBase.Name, "Preview", "TabPage")
            TabControls.SelectedTab = TabControls.Controls(callName)

        End If
    End Sub

    ''' <summary>
    ''' プレビューコントロールマウス移動でドラッグ表示変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub PreviewLabel_MouseMove(sender As Object, e As MouseEventArgs)
        ' Runs only between a left press and the next release on a label.
        If _isDraging Then
            ' ドラッグ中のコントロールをもらう
            Dim base As Control = sender
            Dim locationX As Integer
            Dim locationY As Integer
            ' The label receives the mouse during the press, so e.X and e.Y stay relative to it.
            ' Label at (50,20), grabbed at (10,5), mouse now at (30,5) gives an outline X of
            ' 50+30-10 = 70 and a Y of 20.
            locationX = base.Location.X + e.X - _diffPoint.X
            locationY = base.Location.Y + e.Y - _diffPoint.Y

            '左端　チェック
            If locationX <= 0 Then
                locationX = 0
            End If

            '右端　チェック
            If locationX + DragPanel.Size.Width > previewPicture.Size.Width Then
                locationX = previewPicture.Size.Width - DragPanel.Size.Width

            End If

            '上端　チェック
            If locationY <= 0 Then
                locationY = 0
            End If

            '下端　チェック
            If locationY + DragPanel.Size.Height > previewPicture.Size.Height Then
                locationY = previewPicture.Size.Height - DragPanel.Size.Height
            End If

            ' 移動先の位置を反映
            DragPanel.Location = New Point(locationX, locationY)
        End If
    End Sub


    ''' <summary>
    ''' プレビューコントロールマウス左クリック終了で移動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub PreviewLabel_MouseUp(sender As Object, e As MouseEventArgs)
        ' The drag flag is cleared for any button, and only a left release below moves the label.
        Cursor.Current = Cursors.Default
        ' ドラック中フラグを下ろす
        _isDraging = False

        If e.Button = MouseButtons.Left Then
            ' ドラッグ中のコントロールをもらう
            Dim callControl As Label = CType(sender, Label)

            'オペレーション対象TabControls中のコントロール取得
            Dim callName As String
            Dim callStyle As StyleControl

            'TabControls中の操作コントロール名(Style<Control名>)
            callName = Replace(callControl.Name, "Preview", "")
            ' Strips "Preview" to get the element name, for example PreviewSecond gives Second.
            ' The label then takes the outline's position, and setLocation stores it in the
            ' StyleControl where SaveConfig and export read PointX and PointY.
            callStyle = TabControls.Controls("TabPage" & callName).Controls("StyleControl" & callName)

            '移動先の位置を反映
            callControl.Location = DragPanel.Location

            '描画位置設定
            callStyle.setLocation(callControl.Location.X, callControl.Location.Y)

            'プレビュー表示ラベルはドラッグ表示用パネルの休眠も兼ねる。
            DragPanel.Visible = False

        End If
    End Sub


    ''' <summary>
    ''' 画像ファイル選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SelectPicButton_Click(sender As Object, e As EventArgs) Handles SelectPicButton.Click
        'ファイル選択用ダイアログ
        Dim FileDialog As OpenFileDialog

        ' The dialog starts at the current image's folder and file name.
        FileDialog = New OpenFileDialog
        FileDialog.FileName = System.IO.Path.GetFileName(previewPicture.ImageLocation)
        FileDialog.InitialDirectory = System.IO.Path.GetDirectoryName(previewPicture.ImageLocation)

        'フォルダの選択はダメ。ファイルのフィルタを設定
        FileDialog.Filter = _
            "画像ファイル(*.png;*.jpg;*.gif;*.bmp)" & "|*.png;*.jpg;*.gif;*.bmp"
        FileDialog.FilterIndex = 1
        FileDialog.Title = "画像ファイルを選択してください"
        FileDialog.RestoreDirectory = True
        FileDialog.CheckFileExists = True
        FileDialog.CheckPathExists = True
        '選択処理
        If FileDialog.ShowDialog() = DialogResult.OK Then
            ' A chosen file updates both the path text box and the preview image, then the layout
            ' is redone for the new image size.
            ImageFileName.Text = FileDialog.FileName

            '画像設定確認
            previewPicture.ImageLocation = GetImageFile(ImageFileName.Text)

            ' 各プレビューコントロールの位置設定+TabControlsの配置
            SetControlPosition()
        End If


    End Sub

    ''' <summary>
    ''' 透過色の選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SelectTransparentColorButton_Click(sender As Object, e As EventArgs) Handles SelectTransparentColorButton.Click
        Dim ColorDialog As ColorDialog = New ColorDialog()

        ' The dialog starts at the current colour, and that colour is also put among the custom
        ' colours.
        ColorDialog.Color = TransparentColor.BackColor
        'Create Custom Color Option "AllowFullOpen"
        ' The user must be able to open the dialog to Create Custom Colors.
        ColorDialog.AllowFullOpen = True
        'Create Custom Color Option "SolidColorOnly"
        ' Don't Limit the user to Solid Colors
        ColorDialog.SolidColorOnly = False
        'Create Custom Color Option "CustomColors"
        ' Set custom colors. 
        ColorDialog.CustomColors = New Integer() {TransparentColor.BackColor.ToArgb()}
        ' Cancel leaves the colour unchanged.
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            TransparentColor.BackColor = ColorDialog.Color
        End If
        ' The dialog is disposed on both OK and Cancel.
        ColorDialog.Dispose()
    End Sub

    Private Sub TabControls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControls.SelectedIndexChanged
        Dim callName As String

        ' Maps the selected tab to its label name, for example TabPageDay becomes PreviewDay.
        callName = "Preview" & Replace(TabControls.SelectedTab.Name, "TabPage", "")
        Dim callLabel As Label = previewPicture.Controls(callName)

    End Sub

    ''' <summary>
    ''' Builds the whole layout from the image size. The picture box is 2 pixels larger than the
    ''' image, and the other controls sit below it or to its right with 6 and 12 pixel gaps. The
    ''' form width is the right edge of OK plus twice the picture's left offset, so OK ending at 500
    ''' with the picture at X 12 gives 524. The height adds the caption height.
    ''' </summary>
    Private Sub SetControlPosition()
        ' The Bitmap is used only to read the image size and is disposed right away, so the image
        ' file is not held open.
        Dim pic As Bitmap = New Bitmap(GetImageFile(previewPicture.ImageLocation))

        'pictureBoxの大きさ
        previewPicture.Size = New Size(pic.Width + 2, pic.Height + 2)
        pic.Dispose()

        'ラベル表示位置
        ' バージョンラベルの位置設定
        Dim px As Integer
        Dim py As Integer
        px = previewPicture.Location.X
        py = previewPicture.Location.Y
        ' First puts the version label 6 pixels below the picture; its final Y is set below.
        VersionLabel.Location = New Point(px, py + previewPicture.Size.Height + 6)

        ImageFileNameLabel.Location = New Point(px + previewPicture.Size.Width + 6, py)
        ImageFileName.Location = New Point(ImageFileNameLabel.Location.X + ImageFileNameLabel.Size.Width + 6, ImageFileNameLabel.Location.Y)
        ' The button's bottom edge is aligned with the bottom of the file name box.
        SelectPicButton.Location = New Point(ImageFileName.Location.X + ImageFileName.Size.Width + 6, ImageFileName.Location.Y + ImageFileName.Size.Height - SelectPicButton.Size.Height)

        TabControls.Location = New Point(ImageFileNameLabel.Location.X, ImageFileName.Location.Y + ImageFileName.Size.Height + 12)

        TransparentColorLabel.Location = New Point(ImageFileNameLabel.Location.X, TabControls.Location.Y + TabControls.Size.Height + 6)
        TransparentColor.Location = New Point(TransparentColorLabel.Location.X + TransparentColorLabel.Size.Width + 6, TabControls.Location.Y + TabControls.Size.Height + 6)
        ' The button is set 4 pixels above the colour swatch's top.
        SelectTransparentColorButton.Location = New Point(TransparentColor.Location.X + TransparentColor.Size.Width + 6, TransparentColor.Location.Y - 4)

        ' OK is right-aligned with the tab control, and Cancel sits 6 pixels to its left on the
        ' same row.
        OkButton.Location = New Point(TabControls.Location.X + TabControls.Size.Width - OkButton.Size.Width, SelectTransparentColorButton.Location.Y)
        NgButton.Location = New Point(OkButton.Location.X - NgButton.Size.Width - 6, SelectTransparentColorButton.Location.Y)

        ' If the version label would extend below the buttons, the buttons move down so their
        ' bottom edges meet the label's bottom.
        If VersionLabel.Location.Y + VersionLabel.Size.Height > OkButton.Location.Y + OkButton.Size.Height Then
            OkButton.Location = New Point(OkButton.Location.X, VersionLabel.Location.Y + VersionLabel.Size.Height - OkButton.Size.Height)
            NgButton.Location = New Point(NgButton.Location.X, OkButton.Location.Y)
        End If

        ' The version label, export link and import link then share one row whose bottom is level
        ' with the buttons, and the links are right-aligned under the picture.
        VersionLabel.Location = New Point(VersionLabel.Location.X, NgButton.Location.Y + NgButton.Size.Height - VersionLabel.Size.Height)
        ConfigExport.Location = New Point(previewPicture.Location.X + previewPicture.Size.Width - ConfigExport.Size.Width, VersionLabel.Location.Y)
        ConfigImport.Location = New Point(ConfigExport.Location.X - ConfigImport.Size.Width - 6, VersionLabel.Location.Y)

        ' 全体の大きさ決定

        Size = New Size(OkButton.Location.X + OkButton.Size.Width + previewPicture.Location.X * 2, OkButton.Location.Y + OkButton.Size.Height + previewPicture.Location.Y * 2 + SystemInformation.CaptionHeight)
        'System.Drawing.SystemInformation.CaptionHeight -> メニューバーの高さを取得

    End Sub

    Private Sub previewPicture_Paint(sender As Object, e As PaintEventArgs) Handles previewPicture.Paint
        ' One default StringFormat is shared by every element and disposed after the loop.
        Dim style As StringFormat = New StringFormat()
        Dim label As Label

        For Each value As String In My.Application.ControlList

            ' Draws each element's label text inside the label's bounds, antialiased, in the
            ' label's font and colour.
            label = previewPicture.Controls("Preview" & value)

            ' IsShow decides whether text is drawn.
            If DirectCast(TabControls.Controls("TabPage" & value).Controls("StyleControl" & value), StyleControl).IsShow = True Then

                '描画する文字
                Dim str As String = label.Text
                'Color
                Dim brush As SolidBrush = New SolidBrush(label.ForeColor)

                '描画先とその位置
                Dim boundsLabel As Rectangle = New Rectangle(label.Location, label.Size)

                'テキストレンダリングモードの指定
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                '文字列を描画する
                e.Graphics.DrawString(str,
                                      label.Font,
                                      brush,
                                      boundsLabel,
                                      style)

                '後始末
                brush.Dispose()
            End If
        Next
        style.Dispose()
    End Sub
    Private Sub VersionLabel_Click(sender As Object, e As EventArgs) Handles VersionLabel.Click
        Dim VersionWindow As VersionWindow = New VersionWindow()

        VersionWindow.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the current styles to a .vcc XML file. The image and transparent colour come from
    ''' My.Application.StyleConfig, while each element's style comes from its StyleControl.
    ''' </summary>
    Private Sub ConfigExport_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ConfigExport.LinkClicked
        '保存するファイル名
        Dim FileName As String

        Dim FileDialog As SaveFileDialog = New SaveFileDialog
        FileDialog.FileName = ""
        FileDialog.InitialDirectory = System.IO.Path.GetDirectoryName(previewPicture.ImageLocation)
        'フォルダの選択はダメ。ファイルのフィルタを設定
        FileDialog.Filter = "VC設定ファイル(*.VCCl)" & "|*.vcc"
        FileDialog.FilterIndex = 1
        FileDialog.Title = "保存するファイル名を選択してください"
        FileDialog.RestoreDirectory = True
        FileDialog.OverwritePrompt = True
        FileDialog.CheckPathExists = True
        'ファイル名を取得した
        If FileDialog.ShowDialog() = DialogResult.OK Then

            FileName = FileDialog.FileName

            'XMLへの出力処理
            Dim xmlClass As XmlConfigClass = New XmlConfigClass()

            xmlClass.StyleImage = My.Application.StyleConfig.StyleImage
            xmlClass.StyleTransparent = convertRGBtoHTML(My.Application.StyleConfig.StyleTransparent)
            ' Elements are listed here by name, not taken from ControlList; the same twelve names
            ' appear in the import.
            xmlClass.StyleYear = SetXmlStyle("Year")
            xmlClass.StyleMonth = SetXmlStyle("Month")
            xmlClass.StyleDay = SetXmlStyle("Day")
            xmlClass.StyleHour = SetXmlStyle("Hour")
            xmlClass.StyleMinute = SetXmlStyle("Minute")
            xmlClass.StyleSecond = SetXmlStyle("Second")
            xmlClass.StyleSeparate1 = SetXmlStyle("Separate1")
            xmlClass.StyleSeparate2 = SetXmlStyle("Separate2")
            xmlClass.StyleSeparate3 = SetXmlStyle("Separate3")
            xmlClass.StyleSeparate4 = SetXmlStyle("Separate4")
            xmlClass.StyleSeparate5 = SetXmlStyle("Separate5")
            xmlClass.StyleSeparate6 = SetXmlStyle("Separate6")

            ' シリアライザを作成する
            ' 出力(シリアル化
            Dim serializer As XmlSerializer = New XmlSerializer(GetType(XmlConfigClass))
            ' 書き込むファイルを開く(UTF-8 BOM無し)
            Dim sw As StreamWriter = New StreamWriter(FileName, False, New System.Text.UTF8Encoding(False))
            ' シリアル化し、XMLファイルに保存する
            serializer.Serialize(sw, xmlClass)
            ' ファイルを閉じる
            sw.Close()
            'メッセージ
            MessageBox.Show("現在の設定を")

        End If

    End Sub
    ''' <summary>
    ''' Copies one StyleControl into the XML form, with the same values and the same font size
    ''' rounding and colour conversion as SaveConfig.
    ''' </summary>
    Private Function SetXmlStyle(target As String) As XmlStyleClass
        Dim targetStyle As XmlStyleClass = New XmlStyleClass()
        Dim targetControl As StyleControl

        targetControl = TabControls.Controls("TabPage" & target).Controls("StyleControl" & target)

        targetStyle.FontName = targetControl.StyleFont.Name
        targetStyle.FontStyle = targetControl.StyleFont.Style.ToString
        targetStyle.FontSize = CInt(targetControl.StyleFont.Size)
        targetStyle.FontColor = convertRGBtoHTML(targetControl.StyleColor)
        targetStyle.IsShow = targetControl.IsShow
        targetStyle.LocationX = targetControl.PointX
        targetStyle.LocationY = targetControl.PointY
        targetStyle.ValueFormat = targetControl.Format
        targetStyle.SeparateText = targetControl.TextValue

        Return targetStyle
    End Function

    ''' <summary>
    ''' Reads a .vcc file into the dialog's controls only; nothing is saved until OK.
    ''' </summary>
    Private Sub ConfigImport_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ConfigImport.LinkClicked
        '読み込む設定ファイル名
        Dim FileName As String

        Dim FileDialog As OpenFileDialog = New OpenFileDialog
        FileDialog.FileName = ""
        FileDialog.InitialDirectory = System.IO.Path.GetDirectoryName(previewPicture.ImageLocation)
        'フォルダの選択はダメ。ファイルのフィルタを設定
        FileDialog.Filter = "VC設定ファイル(*.VCCl)" & "|*.vcc"
        FileDialog.FilterIndex = 1
        FileDialog.Title = "読み込む設定ファイルを選択してください"
        FileDialog.RestoreDirectory = True
        FileDialog.CheckFileExists = True
        FileDialog.CheckPathExists = True
        'ファイル名を取得した
        If FileDialog.ShowDialog() = DialogResult.OK Then
            FileName = FileDialog.FileName
            'XMLからの入力処理
            Dim xmlClass As XmlConfigClass

            ' シリアライザを作成する
            ' 入力(デシリアライズ)
            Dim serializer As XmlSerializer = New XmlSerializer(GetType(XmlConfigClass))

            ' ファイルストリームを開く(UTF-8 BOM無しでの保存を想定)
            Dim sr As StreamReader = New StreamReader(FileName, New System.Text.UTF8Encoding(False))

            ' デシリアライズし、XMLファイルを取得する
            ' A file that is not a settings file leaves the dialog as it was.
            Try
                ' XmlSerializer reports malformed or wrong-root XML as InvalidOperationException,
                ' and only that type is caught here. The Finally block closes the reader even on
                ' the early Return.
                xmlClass = CType(serializer.Deserialize(sr), XmlConfigClass)
            Catch ex As InvalidOperationException
                MessageBox.Show("設定ファイルを読み込めませんでした")
                Return
            Finally
                'ファイルストリームを閉じる
                sr.Close()
            End Try
            'XMLをコントロールの値に反映
            '背景画像の上書き
            previewPicture.ImageLocation = xmlClass.StyleImage
            ' Import changes only the dialog's controls, the file's StyleTransparent included;
            ' nothing is persisted until OK.
            ImageFileName.Text = xmlClass.StyleImage
            ' The colour string is read back with the inverse of the conversion used in the
            ' export.
            TransparentColor.BackColor = convertHTMLtoRGB(xmlClass.StyleTransparent)


            ' Each element goes through setValue, the same entry point that ShowCurrentConfig
            ' uses.
            LoadSetXmlStyle(xmlClass.StyleYear, "Year")
            LoadSetXmlStyle(xmlClass.StyleMonth, "Month")
            LoadSetXmlStyle(xmlClass.StyleDay, "Day")
            LoadSetXmlStyle(xmlClass.StyleHour, "Hour")
            LoadSetXmlStyle(xmlClass.StyleMinute, "Minute")
            LoadSetXmlStyle(xmlClass.StyleSecond, "Second")

            LoadSetXmlStyle(xmlClass.StyleSeparate1, "Separate1")
            LoadSetXmlStyle(xmlClass.StyleSeparate2, "Separate2")
            LoadSetXmlStyle(xmlClass.StyleSeparate3, "Separate3")
            LoadSetXmlStyle(xmlClass.StyleSeparate4, "Separate4")
            LoadSetXmlStyle(xmlClass.StyleSeparate5, "Separate5")
            LoadSetXmlStyle(xmlClass.StyleSeparate6, "Separate6")


            'プレビューを更新
            ShowPreview()
            '外観サイズの設定　 
            SetControlPosition()

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds a StyleClass from the XML values. getFontStyle converts the stored style name back,
    ''' and convertHTMLtoRGB converts the colour string.
    ''' </summary>
    Private Sub LoadSetXmlStyle(value As XmlStyleClass, target As String)

        Dim ConfigStyle As New StyleClass(value.IsShow, value.SeparateText, value.ValueFormat,
                                          value.FontName, value.FontSize, getFontStyle(value.FontStyle),
                                          convertHTMLtoRGB(value.FontColor), value.LocationX, value.LocationY
                                          )

        ' A name with no matching tab page makes this lookup return Nothing and the call fail.
        CType(TabControls.Controls("TabPage" & target).Controls("StyleControl" & target), StyleControl).setValue(ConfigStyle)
    End Sub

End Class
