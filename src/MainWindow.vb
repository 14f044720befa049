''' <summary>
''' Shows an always-on-top clock window whose background is an image, with the time text drawn over
''' it. It has one hidden label per name in My.Application.ControlList, and those labels serve only
''' as holders of text, font, colour and bounds for ImageBox_Paint. Load restores the saved
''' position, moves the labels into ImageBox, wires the mouse handlers, fills the texts and applies
''' the style, then starts a one-second timer that calls ShowTime. Dragging with the left button
''' moves the window and each move saves the position, a double-click exits, and a right-click opens
''' ConfigWindow and reapplies the style on OK.
''' </summary>
Public Class MainWindow
    ''' <summary>
    ''' Offset of the cursor inside the pressed control when the left button went down; MouseMove
    ''' subtracts it so the grabbed point stays under the cursor.
    ''' </summary>
    Private mousePoint As Point

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Visible = False '一度非表示
        Me.Location = New Point(My.Settings.WindowPositionX, My.Settings.WindowPositionY)

        For Each TimeControlName In My.Application.ControlList
            ' The labels are looked up on the form here, but after reparenting they are found only
            ' in ImageBox.Controls, which every later lookup relies on.
            Dim TimeControl As Control = Me.Controls("CurrentTime" & TimeControlName)
            TimeControl.Parent = ImageBox
            ' Hidden because their text is painted directly onto ImageBox instead.
            TimeControl.Visible = False
        Next

        'ハンドラを追加
        AddHandle()

        '表示テキストを設定
        ShowTime()
        '設定ファイルから設定を反映する
        setConfigStyle()

        'タイマーを設定
        With RefreshTimer
            .Interval = 1000
            .Start()
        End With
        Me.TopMost = True
        Me.Visible = True '表示する
    End Sub

    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        ShowTime()
    End Sub

#Region "ハンドル"
    Private Sub AddHandle()
        '----------------------------------------
        'フォームのイベント設定
        AddHandler Me.DoubleClick, AddressOf Control_DoubleClick
        AddHandler Me.MouseDown, AddressOf Control_MouseDown
        AddHandler Me.MouseMove, AddressOf Control_MouseMove
        AddHandler Me.MouseUp, AddressOf Control_MouseUp
        '前景オブジェクトのイベント設定
        AddHandler ImageBox.DoubleClick, AddressOf Control_DoubleClick
        AddHandler ImageBox.MouseDown, AddressOf Control_MouseDown
        AddHandler ImageBox.MouseMove, AddressOf Control_MouseMove
        AddHandler ImageBox.MouseUp, AddressOf Control_MouseUp
        '前景オブジェクト内に配置しているコントロールのイベント設定
        For Each TimeControlName In My.Application.ControlList
            Dim TimeControl As Control = ImageBox.Controls("CurrentTime" & TimeControlName)
            AddHandler TimeControl.DoubleClick, AddressOf Control_DoubleClick
            AddHandler TimeControl.MouseDown, AddressOf Control_MouseDown
            AddHandler TimeControl.MouseMove, AddressOf Control_MouseMove
            AddHandler TimeControl.MouseUp, AddressOf Control_MouseUp
        Next
    End Sub

    'マウスが押された
    Private Sub Control_MouseDown(sender As Object, e As MouseEventArgs)
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            'ドラッグ開始位置を取得
            'フォーム←←←前景オブジェクト←←←前景オブジェクトの中のコントロール
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    'マウスが動かされた
    Private Sub Control_MouseMove(sender As Object, e As MouseEventArgs)
        'フォームを移動する
        'フォーム←←←前景オブジェクト←←←前景オブジェクトの中のコントロール
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' Example: pressed at (10,5) with the form at (200,100), a move event at (15,8) puts
            ' the form at (205,103). Because the form follows the cursor, the next e.X and e.Y
            ' fall back near the press offset.
            Me.Location = New Point(Me.Location.X + e.X - mousePoint.X, Me.Location.Y + e.Y - mousePoint.Y)
        End If
    End Sub

    'ダブルクリックされた
    Private Sub Control_DoubleClick(sender As Object, e As EventArgs)
        ' Ends the whole application, not just this window.
        Application.Exit()
    End Sub

    'マウスのキーが上がった
    Private Sub Control_MouseUp(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Right Then
            '右クリックで設定画面を開く
            Dim ConfigWindow As New ConfigWindow
            ' The window stays hidden while the dialog is open. On Cancel nothing is reloaded and
            ' the current style stays.
            Me.Visible = False
            If ConfigWindow.ShowDialog = DialogResult.OK Then
                My.Application.LoadConfig()
                setConfigStyle()
            End If
            ConfigWindow.Dispose()
            Me.Visible = True
        End If
    End Sub
#End Region

#Region "表示ユーティリティ"
    Private Sub ShowTime()
        For Each TimeControlName In My.Application.ControlList
            Dim TimeControl As Label = ImageBox.Controls("CurrentTime" & TimeControlName)
            Dim StyleConfig As StyleClass = My.Application.StyleConfig("Style" & TimeControlName)
            ' A blank or whitespace FormatString marks a fixed-text item such as a separator;
            ' otherwise the item shows the current time formatted with that string.
            If String.IsNullOrWhiteSpace(StyleConfig.FormatString) Then
                TimeControl.Text = StyleConfig.SeparateText
            Else
                TimeControl.Text = Now.ToString(StyleConfig.FormatString)
            End If
        Next
        ' Forces a repaint so ImageBox_Paint draws the new texts.
        ImageBox.Refresh()
    End Sub

    Private Sub setConfigStyle()
        Dim ConfigValue As ConfigClass = My.Application.StyleConfig
        setImage(ConfigValue.StyleImage)
        Me.BackColor = ConfigValue.StyleTransparent
        ' Using the same colour for BackColor and TransparencyKey makes the form's bare background
        ' see-through.
        Me.TransparencyKey = ConfigValue.StyleTransparent
        Me.Refresh()
        For Each TimeControlName In My.Application.ControlList
            Dim TimeControl As Label = ImageBox.Controls("CurrentTime" & TimeControlName)
            setConfigStyleItem(TimeControl, My.Application.StyleConfig("Style" & TimeControlName))
        Next
    End Sub

    Private Sub setImage(filePath As String)
        ' The image is loaded only to read its size and is disposed below; ImageBox loads its own
        ' copy from ImageLocation.
        Dim ImageObject As Image = System.Drawing.Image.FromFile(filePath)
        ImageBox.Location = New Point(0, 0)
        ImageBox.ImageLocation = filePath
        ImageBox.Size = ImageObject.Size
        Me.Size = ImageObject.Size
        ImageObject.Dispose()
    End Sub

    Private Sub setConfigStyleItem(target As Label, value As StyleClass)
        With target
            '常設設定
            .FlatStyle = FlatStyle.Flat
            .BackColor = Color.Transparent
            ' When IsShow is False the label keeps its earlier font, colour and position, and
            ' ImageBox_Paint skips it.
            If value.IsShow = True Then
                'フォント設定
                .Font = value.FontValue
                'フォント配色設定
                .ForeColor = value.ColorCode
                '位置設定
                .Location = value.Location
            End If
        End With
    End Sub

    Private Sub ImageBox_Paint(sender As Object, e As PaintEventArgs) Handles ImageBox.Paint
        Dim stringFormat As New StringFormat()
        For Each TimeControlName In My.Application.ControlList
            Dim TimeControl As Label = ImageBox.Controls("CurrentTime" & TimeControlName)
            Dim StyleConfig As StyleClass = My.Application.StyleConfig("Style" & TimeControlName)
            If StyleConfig.IsShow Then
                Dim Value As String
                If String.IsNullOrWhiteSpace(StyleConfig.FormatString) Then
                    Value = StyleConfig.SeparateText
                Else
                    Value = Now.ToString(StyleConfig.FormatString)
                End If
                ' Colour and bounds come from the hidden label, so setConfigStyleItem effectively
                ' sets where and how each item is drawn.
                Dim brush = New SolidBrush(TimeControl.ForeColor)
                Dim drawingRectangle = New Rectangle(TimeControl.Location, TimeControl.Size)
                'アンチエイリアスの有効
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(Value, TimeControl.Font, brush, drawingRectangle, stringFormat)
                '後かたづけ
                brush.Dispose()
            End If
        Next
        stringFormat.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Runs on every Move event, including each step of a drag and the position set in Form_Load,
    ''' so the settings are saved many times while dragging.
    ''' </summary>
    Private Sub MainWindow_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        '移動していたら新座標を保存
        My.Settings.WindowPositionX = Me.Location.X
        My.Settings.WindowPositionY = Me.Location.Y
        My.Settings.Save()
    End Sub
End Class
