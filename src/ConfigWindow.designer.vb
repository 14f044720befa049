<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigWindow
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigWindow))
        Me.previewPicture = New System.Windows.Forms.PictureBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.NgButton = New System.Windows.Forms.Button()
        Me.TabControls = New System.Windows.Forms.TabControl()
        Me.TabPageYear = New System.Windows.Forms.TabPage()
        Me.StyleControlYear = New VisualClock.StyleControl()
        Me.TabPageMonth = New System.Windows.Forms.TabPage()
        Me.StyleControlMonth = New VisualClock.StyleControl()
        Me.TabPageDay = New System.Windows.Forms.TabPage()
        Me.StyleControlDay = New VisualClock.StyleControl()
        Me.TabPageHour = New System.Windows.Forms.TabPage()
        Me.StyleControlHour = New VisualClock.StyleControl()
        Me.TabPageMinute = New System.Windows.Forms.TabPage()
        Me.StyleControlMinute = New VisualClock.StyleControl()
        Me.TabPageSecond = New System.Windows.Forms.TabPage()
        Me.StyleControlSecond = New VisualClock.StyleControl()
        Me.TabPageSeparate1 = New System.Windows.Forms.TabPage()
        Me.StyleControlSeparate1 = New VisualClock.StyleControl()
        Me.TabPageSeparate2 = New System.Windows.Forms.TabPage()
        Me.StyleControlSeparate2 = New VisualClock.StyleControl()
        Me.TabPageSeparate3 = New System.Windows.Forms.TabPage()
        Me.StyleControlSeparate3 = New VisualClock.StyleControl()
        Me.TabPageSeparate4 = New System.Windows.Forms.TabPage()
        Me.StyleControlSeparate4 = New VisualClock.StyleControl()
        Me.TabPageSeparate5 = New System.Windows.Forms.TabPage()
        Me.StyleControlSeparate5 = New VisualClock.StyleControl()
        Me.TabPageSeparate6 = New System.Windows.Forms.TabPage()
        Me.StyleControlSeparate6 = New VisualClock.StyleControl()
        Me.ImageFileNameLabel = New System.Windows.Forms.Label()
        Me.ImageFileName = New System.Windows.Forms.TextBox()
        Me.SelectPicButton = New System.Windows.Forms.Button()
        Me.PreviewYear = New System.Windows.Forms.Label()
        Me.PreviewMonth = New System.Windows.Forms.Label()
        Me.PreviewDay = New System.Windows.Forms.Label()
        Me.PreviewHour = New System.Windows.Forms.Label()
        Me.PreviewMinute = New System.Windows.Forms.Label()
        Me.PreviewSecond = New System.Windows.Forms.Label()
        Me.PreviewSeparate1 = New System.Windows.Forms.Label()
        Me.PreviewSeparate2 = New System.Windows.Forms.Label()
        Me.PreviewSeparate3 = New System.Windows.Forms.Label()
        Me.PreviewSeparate4 = New System.Windows.Forms.Label()
        Me.PreviewSeparate5 = New System.Windows.Forms.Label()
        Me.PreviewSeparate6 = New System.Windows.Forms.Label()
        Me.DragPanel = New System.Windows.Forms.Panel()
        Me.TransparentColor = New System.Windows.Forms.TextBox()
        Me.TransparentColorLabel = New System.Windows.Forms.Label()
        Me.SelectTransparentColorButton = New System.Windows.Forms.Button()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.ConfigExport = New System.Windows.Forms.LinkLabel()
        Me.ConfigImport = New System.Windows.Forms.LinkLabel()
        CType(Me.previewPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControls.SuspendLayout()
        Me.TabPageYear.SuspendLayout()
        Me.TabPageMonth.SuspendLayout()
        Me.TabPageDay.SuspendLayout()
        Me.TabPageHour.SuspendLayout()
        Me.TabPageMinute.SuspendLayout()
        Me.TabPageSecond.SuspendLayout()
        Me.TabPageSeparate1.SuspendLayout()
        Me.TabPageSeparate2.SuspendLayout()
        Me.TabPageSeparate3.SuspendLayout()
        Me.TabPageSeparate4.SuspendLayout()
        Me.TabPageSeparate5.SuspendLayout()
        Me.TabPageSeparate6.SuspendLayout()
        Me.SuspendLayout()
        '
        'previewPicture
        '
        Me.previewPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.previewPicture.Location = New System.Drawing.Point(13, 13)
        Me.previewPicture.Margin = New System.Windows.Forms.Padding(4)
        Me.previewPicture.Name = "previewPicture"
        Me.previewPicture.Size = New System.Drawing.Size(480, 480)
        Me.previewPicture.TabIndex = 0
        Me.previewPicture.TabStop = False
        '
        'OkButton
        '
        Me.OkButton.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.OkButton.Location = New System.Drawing.Point(794, 462)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(4)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(127, 56)
        Me.OkButton.TabIndex = 1
        Me.OkButton.Text = "設定を保存する"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'NgButton
        '
        Me.NgButton.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.NgButton.Location = New System.Drawing.Point(704, 462)
        Me.NgButton.Margin = New System.Windows.Forms.Padding(4)
        Me.NgButton.Name = "NgButton"
        Me.NgButton.Size = New System.Drawing.Size(82, 56)
        Me.NgButton.TabIndex = 2
        Me.NgButton.Text = "キャンセル"
        Me.NgButton.UseVisualStyleBackColor = True
        '
        'TabControls
        '
        Me.TabControls.Controls.Add(Me.TabPageYear)
        Me.TabControls.Controls.Add(Me.TabPageMonth)
        Me.TabControls.Controls.Add(Me.TabPageDay)
        Me.TabControls.Controls.Add(Me.TabPageHour)
        Me.TabControls.Controls.Add(Me.TabPageMinute)
        Me.TabControls.Controls.Add(Me.TabPageSecond)
        Me.TabControls.Controls.Add(Me.TabPageSeparate1)
        Me.TabControls.Controls.Add(Me.TabPageSeparate2)
        Me.TabControls.Controls.Add(Me.TabPageSeparate3)
        Me.TabControls.Controls.Add(Me.TabPageSeparate4)
        Me.TabControls.Controls.Add(Me.TabPageSeparate5)
        Me.TabControls.Controls.Add(Me.TabPageSeparate6)
        Me.TabControls.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TabControls.ItemSize = New System.Drawing.Size(146, 26)
        Me.TabControls.Location = New System.Drawing.Point(512, 96)
        Me.TabControls.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControls.Multiline = True
        Me.TabControls.Name = "TabControls"
        Me.TabControls.SelectedIndex = 0
        Me.TabControls.Size = New System.Drawing.Size(413, 310)
        Me.TabControls.TabIndex = 7
        '
        'TabPageYear
        '
        Me.TabPageYear.Controls.Add(Me.StyleControlYear)
        Me.TabPageYear.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TabPageYear.Location = New System.Drawing.Point(4, 56)
        Me.TabPageYear.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageYear.Name = "TabPageYear"
        Me.TabPageYear.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageYear.Size = New System.Drawing.Size(405, 250)
        Me.TabPageYear.TabIndex = 0
        Me.TabPageYear.Text = "年"
        Me.TabPageYear.UseVisualStyleBackColor = True
        '
        'StyleControlYear
        '
        Me.StyleControlYear.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlYear.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlYear.Mode = VisualClock.StyleControl.ModeType.YEAR
        Me.StyleControlYear.Name = "StyleControlYear"
        Me.StyleControlYear.Size = New System.Drawing.Size(407, 245)
        Me.StyleControlYear.TabIndex = 0
        '
        'TabPageMonth
        '
        Me.TabPageMonth.Controls.Add(Me.StyleControlMonth)
        Me.TabPageMonth.Location = New System.Drawing.Point(4, 56)
        Me.TabPageMonth.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageMonth.Name = "TabPageMonth"
        Me.TabPageMonth.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageMonth.Size = New System.Drawing.Size(405, 250)
        Me.TabPageMonth.TabIndex = 2
        Me.TabPageMonth.Text = "月"
        Me.TabPageMonth.UseVisualStyleBackColor = True
        '
        'StyleControlMonth
        '
        Me.StyleControlMonth.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlMonth.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlMonth.Mode = VisualClock.StyleControl.ModeType.MONTH
        Me.StyleControlMonth.Name = "StyleControlMonth"
        Me.StyleControlMonth.Size = New System.Drawing.Size(408, 245)
        Me.StyleControlMonth.TabIndex = 1
        '
        'TabPageDay
        '
        Me.TabPageDay.Controls.Add(Me.StyleControlDay)
        Me.TabPageDay.Location = New System.Drawing.Point(4, 56)
        Me.TabPageDay.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageDay.Name = "TabPageDay"
        Me.TabPageDay.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageDay.Size = New System.Drawing.Size(405, 250)
        Me.TabPageDay.TabIndex = 4
        Me.TabPageDay.Text = "日"
        Me.TabPageDay.UseVisualStyleBackColor = True
        '
        'StyleControlDay
        '
        Me.StyleControlDay.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlDay.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlDay.Mode = VisualClock.StyleControl.ModeType.DAY
        Me.StyleControlDay.Name = "StyleControlDay"
        Me.StyleControlDay.Size = New System.Drawing.Size(407, 245)
        Me.StyleControlDay.TabIndex = 1
        '
        'TabPageHour
        '
        Me.TabPageHour.Controls.Add(Me.StyleControlHour)
        Me.TabPageHour.Location = New System.Drawing.Point(4, 56)
        Me.TabPageHour.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageHour.Name = "TabPageHour"
        Me.TabPageHour.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageHour.Size = New System.Drawing.Size(405, 250)
        Me.TabPageHour.TabIndex = 6
        Me.TabPageHour.Text = "時"
        Me.TabPageHour.UseVisualStyleBackColor = True
        '
        'StyleControlHour
        '
        Me.StyleControlHour.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlHour.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlHour.Mode = VisualClock.StyleControl.ModeType.HOUR
        Me.StyleControlHour.Name = "StyleControlHour"
        Me.StyleControlHour.Size = New System.Drawing.Size(407, 245)
        Me.StyleControlHour.TabIndex = 1
        '
        'TabPageMinute
        '
        Me.TabPageMinute.Controls.Add(Me.StyleControlMinute)
        Me.TabPageMinute.Location = New System.Drawing.Point(4, 56)
        Me.TabPageMinute.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageMinute.Name = "TabPageMinute"
        Me.TabPageMinute.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageMinute.Size = New System.Drawing.Size(405, 250)
        Me.TabPageMinute.TabIndex = 8
        Me.TabPageMinute.Text = "分"
        Me.TabPageMinute.UseVisualStyleBackColor = True
        '
        'StyleControlMinute
        '
        Me.StyleControlMinute.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlMinute.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlMinute.Mode = VisualClock.StyleControl.ModeType.MINUTE
        Me.StyleControlMinute.Name = "StyleControlMinute"
        Me.StyleControlMinute.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlMinute.TabIndex = 1
        '
        'TabPageSecond
        '
        Me.TabPageSecond.Controls.Add(Me.StyleControlSecond)
        Me.TabPageSecond.Location = New System.Drawing.Point(4, 56)
        Me.TabPageSecond.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSecond.Name = "TabPageSecond"
        Me.TabPageSecond.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSecond.Size = New System.Drawing.Size(405, 250)
        Me.TabPageSecond.TabIndex = 10
        Me.TabPageSecond.Text = "秒"
        Me.TabPageSecond.UseVisualStyleBackColor = True
        '
        'StyleControlSecond
        '
        Me.StyleControlSecond.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlSecond.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlSecond.Mode = VisualClock.StyleControl.ModeType.SECOND
        Me.StyleControlSecond.Name = "StyleControlSecond"
        Me.StyleControlSecond.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlSecond.TabIndex = 1
        '
        'TabPageSeparate1
        '
        Me.TabPageSeparate1.Controls.Add(Me.StyleControlSeparate1)
        Me.TabPageSeparate1.Location = New System.Drawing.Point(4, 56)
        Me.TabPageSeparate1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate1.Name = "TabPageSeparate1"
        Me.TabPageSeparate1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate1.Size = New System.Drawing.Size(405, 250)
        Me.TabPageSeparate1.TabIndex = 1
        Me.TabPageSeparate1.Text = "年ラベル"
        Me.TabPageSeparate1.UseVisualStyleBackColor = True
        '
        'StyleControlSeparate1
        '
        Me.StyleControlSeparate1.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlSeparate1.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlSeparate1.Mode = VisualClock.StyleControl.ModeType.SEPARATE
        Me.StyleControlSeparate1.Name = "StyleControlSeparate1"
        Me.StyleControlSeparate1.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlSeparate1.TabIndex = 2
        '
        'TabPageSeparate2
        '
        Me.TabPageSeparate2.Controls.Add(Me.StyleControlSeparate2)
        Me.TabPageSeparate2.Location = New System.Drawing.Point(4, 56)
        Me.TabPageSeparate2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate2.Name = "TabPageSeparate2"
        Me.TabPageSeparate2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate2.Size = New System.Drawing.Size(405, 250)
        Me.TabPageSeparate2.TabIndex = 3
        Me.TabPageSeparate2.Text = "月ラベル"
        Me.TabPageSeparate2.UseVisualStyleBackColor = True
        '
        'StyleControlSeparate2
        '
        Me.StyleControlSeparate2.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlSeparate2.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlSeparate2.Mode = VisualClock.StyleControl.ModeType.SEPARATE
        Me.StyleControlSeparate2.Name = "StyleControlSeparate2"
        Me.StyleControlSeparate2.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlSeparate2.TabIndex = 2
        '
        'TabPageSeparate3
        '
        Me.TabPageSeparate3.Controls.Add(Me.StyleControlSeparate3)
        Me.TabPageSeparate3.Location = New System.Drawing.Point(4, 56)
        Me.TabPageSeparate3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate3.Name = "TabPageSeparate3"
        Me.TabPageSeparate3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate3.Size = New System.Drawing.Size(405, 250)
        Me.TabPageSeparate3.TabIndex = 5
        Me.TabPageSeparate3.Text = "日ラベル"
        Me.TabPageSeparate3.UseVisualStyleBackColor = True
        '
        'StyleControlSeparate3
        '
        Me.StyleControlSeparate3.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlSeparate3.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlSeparate3.Mode = VisualClock.StyleControl.ModeType.SEPARATE
        Me.StyleControlSeparate3.Name = "StyleControlSeparate3"
        Me.StyleControlSeparate3.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlSeparate3.TabIndex = 2
        '
        'TabPageSeparate4
        '
        Me.TabPageSeparate4.Controls.Add(Me.StyleControlSeparate4)
        Me.TabPageSeparate4.Location = New System.Drawing.Point(4, 56)
        Me.TabPageSeparate4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate4.Name = "TabPageSeparate4"
        Me.TabPageSeparate4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate4.Size = New System.Drawing.Size(405, 250)
        Me.TabPageSeparate4.TabIndex = 7
        Me.TabPageSeparate4.Text = "時ラベル"
        Me.TabPageSeparate4.UseVisualStyleBackColor = True
        '
        'StyleControlSeparate4
        '
        Me.StyleControlSeparate4.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlSeparate4.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlSeparate4.Mode = VisualClock.StyleControl.ModeType.SEPARATE
        Me.StyleControlSeparate4.Name = "StyleControlSeparate4"
        Me.StyleControlSeparate4.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlSeparate4.TabIndex = 2
        '
        'TabPageSeparate5
        '
        Me.TabPageSeparate5.Controls.Add(Me.StyleControlSeparate5)
        Me.TabPageSeparate5.Location = New System.Drawing.Point(4, 56)
        Me.TabPageSeparate5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate5.Name = "TabPageSeparate5"
        Me.TabPageSeparate5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate5.Size = New System.Drawing.Size(405, 250)
        Me.TabPageSeparate5.TabIndex = 9
        Me.TabPageSeparate5.Text = "分ラベル"
        Me.TabPageSeparate5.UseVisualStyleBackColor = True
        '
        'StyleControlSeparate5
        '
        Me.StyleControlSeparate5.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlSeparate5.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlSeparate5.Mode = VisualClock.StyleControl.ModeType.SEPARATE
        Me.StyleControlSeparate5.Name = "StyleControlSeparate5"
        Me.StyleControlSeparate5.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlSeparate5.TabIndex = 2
        '
        'TabPageSeparate6
        '
        Me.TabPageSeparate6.Controls.Add(Me.StyleControlSeparate6)
        Me.TabPageSeparate6.Location = New System.Drawing.Point(4, 56)
        Me.TabPageSeparate6.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate6.Name = "TabPageSeparate6"
        Me.TabPageSeparate6.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSeparate6.Size = New System.Drawing.Size(405, 250)
        Me.TabPageSeparate6.TabIndex = 11
        Me.TabPageSeparate6.Text = "秒ラベル"
        Me.TabPageSeparate6.UseVisualStyleBackColor = True
        '
        'StyleControlSeparate6
        '
        Me.StyleControlSeparate6.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.StyleControlSeparate6.Location = New System.Drawing.Point(3, 3)
        Me.StyleControlSeparate6.Mode = VisualClock.StyleControl.ModeType.SEPARATE
        Me.StyleControlSeparate6.Name = "StyleControlSeparate6"
        Me.StyleControlSeparate6.Size = New System.Drawing.Size(406, 245)
        Me.StyleControlSeparate6.TabIndex = 2
        '
        'ImageFileNameLabel
        '
        Me.ImageFileNameLabel.AutoSize = True
        Me.ImageFileNameLabel.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ImageFileNameLabel.Location = New System.Drawing.Point(512, 13)
        Me.ImageFileNameLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ImageFileNameLabel.Name = "ImageFileNameLabel"
        Me.ImageFileNameLabel.Size = New System.Drawing.Size(74, 42)
        Me.ImageFileNameLabel.TabIndex = 8
        Me.ImageFileNameLabel.Text = "背景画像" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ファイル名" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ImageFileName
        '
        Me.ImageFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImageFileName.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ImageFileName.Location = New System.Drawing.Point(594, 13)
        Me.ImageFileName.Margin = New System.Windows.Forms.Padding(4)
        Me.ImageFileName.Multiline = True
        Me.ImageFileName.Name = "ImageFileName"
        Me.ImageFileName.ReadOnly = True
        Me.ImageFileName.Size = New System.Drawing.Size(264, 68)
        Me.ImageFileName.TabIndex = 9
        '
        'SelectPicButton
        '
        Me.SelectPicButton.Font = New System.Drawing.Font("Yu Gothic UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.SelectPicButton.Location = New System.Drawing.Point(866, 52)
        Me.SelectPicButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SelectPicButton.Name = "SelectPicButton"
        Me.SelectPicButton.Size = New System.Drawing.Size(55, 29)
        Me.SelectPicButton.TabIndex = 11
        Me.SelectPicButton.Text = "選択"
        Me.SelectPicButton.UseVisualStyleBackColor = True
        '
        'PreviewYear
        '
        Me.PreviewYear.AutoSize = True
        Me.PreviewYear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PreviewYear.Location = New System.Drawing.Point(58, 75)
        Me.PreviewYear.Name = "PreviewYear"
        Me.PreviewYear.Size = New System.Drawing.Size(95, 21)
        Me.PreviewYear.TabIndex = 16
        Me.PreviewYear.Text = "PreviewYear"
        '
        'PreviewMonth
        '
        Me.PreviewMonth.AutoSize = True
        Me.PreviewMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PreviewMonth.Location = New System.Drawing.Point(58, 112)
        Me.PreviewMonth.Name = "PreviewMonth"
        Me.PreviewMonth.Size = New System.Drawing.Size(111, 21)
        Me.PreviewMonth.TabIndex = 17
        Me.PreviewMonth.Text = "PreviewMonth"
        '
        'PreviewDay
        '
        Me.PreviewDay.AutoSize = True
        Me.PreviewDay.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PreviewDay.Location = New System.Drawing.Point(58, 147)
        Me.PreviewDay.Name = "PreviewDay"
        Me.PreviewDay.Size = New System.Drawing.Size(92, 21)
        Me.PreviewDay.TabIndex = 18
        Me.PreviewDay.Text = "PreviewDay"
        '
        'PreviewHour
        '
        Me.PreviewHour.AutoSize = True
        Me.PreviewHour.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PreviewHour.Location = New System.Drawing.Point(58, 183)
        Me.PreviewHour.Name = "PreviewHour"
        Me.PreviewHour.Size = New System.Drawing.Size(100, 21)
        Me.PreviewHour.TabIndex = 19
        Me.PreviewHour.Text = "PreviewHour"
        '
        'PreviewMinute
        '
        Me.PreviewMinute.AutoSize = True
        Me.PreviewMinute.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PreviewMinute.Location = New System.Drawing.Point(58, 214)
        Me.PreviewMinute.Name = "PreviewMinute"
        Me.PreviewMinute.Size = New System.Drawing.Size(114, 21)
        Me.PreviewMinute.TabIndex = 20
        Me.PreviewMinute.Text = "PreviewMinute"
        '
        'PreviewSecond
        '
        Me.PreviewSecond.AutoSize = True
        Me.PreviewSecond.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PreviewSecond.Location = New System.Drawing.Point(58, 247)
        Me.PreviewSecond.Name = "PreviewSecond"
        Me.PreviewSecond.Size = New System.Drawing.Size(116, 21)
        Me.PreviewSecond.TabIndex = 21
        Me.PreviewSecond.Text = "PreviewSecond"
        '
        'PreviewSeparate1
        '
        Me.PreviewSeparate1.AutoSize = True
        Me.PreviewSeparate1.Location = New System.Drawing.Point(58, 287)
        Me.PreviewSeparate1.Name = "PreviewSeparate1"
        Me.PreviewSeparate1.Size = New System.Drawing.Size(135, 21)
        Me.PreviewSeparate1.TabIndex = 22
        Me.PreviewSeparate1.Text = "PreviewSeparate1"
        '
        'PreviewSeparate2
        '
        Me.PreviewSeparate2.AutoSize = True
        Me.PreviewSeparate2.Location = New System.Drawing.Point(58, 328)
        Me.PreviewSeparate2.Name = "PreviewSeparate2"
        Me.PreviewSeparate2.Size = New System.Drawing.Size(135, 21)
        Me.PreviewSeparate2.TabIndex = 23
        Me.PreviewSeparate2.Text = "PreviewSeparate2"
        '
        'PreviewSeparate3
        '
        Me.PreviewSeparate3.AutoSize = True
        Me.PreviewSeparate3.Location = New System.Drawing.Point(58, 364)
        Me.PreviewSeparate3.Name = "PreviewSeparate3"
        Me.PreviewSeparate3.Size = New System.Drawing.Size(135, 21)
        Me.PreviewSeparate3.TabIndex = 24
        Me.PreviewSeparate3.Text = "PreviewSeparate3"
        '
        'PreviewSeparate4
        '
        Me.PreviewSeparate4.AutoSize = True
        Me.PreviewSeparate4.Location = New System.Drawing.Point(58, 401)
        Me.PreviewSeparate4.Name = "PreviewSeparate4"
        Me.PreviewSeparate4.Size = New System.Drawing.Size(135, 21)
        Me.PreviewSeparate4.TabIndex = 25
        Me.PreviewSeparate4.Text = "PreviewSeparate4"
        '
        'PreviewSeparate5
        '
        Me.PreviewSeparate5.AutoSize = True
        Me.PreviewSeparate5.Location = New System.Drawing.Point(58, 439)
        Me.PreviewSeparate5.Name = "PreviewSeparate5"
        Me.PreviewSeparate5.Size = New System.Drawing.Size(135, 21)
        Me.PreviewSeparate5.TabIndex = 26
        Me.PreviewSeparate5.Text = "PreviewSeparate5"
        '
        'PreviewSeparate6
        '
        Me.PreviewSeparate6.AutoSize = True
        Me.PreviewSeparate6.Location = New System.Drawing.Point(58, 469)
        Me.PreviewSeparate6.Name = "PreviewSeparate6"
        Me.PreviewSeparate6.Size = New System.Drawing.Size(135, 21)
        Me.PreviewSeparate6.TabIndex = 27
        Me.PreviewSeparate6.Text = "PreviewSeparate6"
        '
        'DragPanel
        '
        Me.DragPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DragPanel.Location = New System.Drawing.Point(224, 192)
        Me.DragPanel.Name = "DragPanel"
        Me.DragPanel.Size = New System.Drawing.Size(200, 100)
        Me.DragPanel.TabIndex = 28
        '
        'TransparentColor
        '
        Me.TransparentColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TransparentColor.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TransparentColor.Location = New System.Drawing.Point(578, 417)
        Me.TransparentColor.Margin = New System.Windows.Forms.Padding(4)
        Me.TransparentColor.Name = "TransparentColor"
        Me.TransparentColor.ReadOnly = True
        Me.TransparentColor.Size = New System.Drawing.Size(44, 23)
        Me.TransparentColor.TabIndex = 29
        '
        'TransparentColorLabel
        '
        Me.TransparentColorLabel.AutoSize = True
        Me.TransparentColorLabel.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TransparentColorLabel.Location = New System.Drawing.Point(512, 417)
        Me.TransparentColorLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TransparentColorLabel.Name = "TransparentColorLabel"
        Me.TransparentColorLabel.Size = New System.Drawing.Size(58, 21)
        Me.TransparentColorLabel.TabIndex = 30
        Me.TransparentColorLabel.Text = "透過色" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'SelectTransparentColorButton
        '
        Me.SelectTransparentColorButton.Font = New System.Drawing.Font("Yu Gothic UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.SelectTransparentColorButton.Location = New System.Drawing.Point(630, 414)
        Me.SelectTransparentColorButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SelectTransparentColorButton.Name = "SelectTransparentColorButton"
        Me.SelectTransparentColorButton.Size = New System.Drawing.Size(66, 29)
        Me.SelectTransparentColorButton.TabIndex = 31
        Me.SelectTransparentColorButton.Text = "選択"
        Me.SelectTransparentColorButton.UseVisualStyleBackColor = True
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VersionLabel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
        Me.VersionLabel.Location = New System.Drawing.Point(13, 503)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(76, 15)
        Me.VersionLabel.TabIndex = 32
        Me.VersionLabel.Text = "バージョン情報"
        '
        'ConfigExport
        '
        Me.ConfigExport.AutoSize = True
        Me.ConfigExport.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ConfigExport.LinkColor = System.Drawing.Color.Black
        Me.ConfigExport.Location = New System.Drawing.Point(418, 503)
        Me.ConfigExport.Name = "ConfigExport"
        Me.ConfigExport.Size = New System.Drawing.Size(73, 15)
        Me.ConfigExport.TabIndex = 33
        Me.ConfigExport.TabStop = True
        Me.ConfigExport.Text = "設定書き出し"
        Me.ConfigExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConfigImport
        '
        Me.ConfigImport.AutoSize = True
        Me.ConfigImport.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.ConfigImport.LinkColor = System.Drawing.Color.Black
        Me.ConfigImport.Location = New System.Drawing.Point(335, 503)
        Me.ConfigImport.Name = "ConfigImport"
        Me.ConfigImport.Size = New System.Drawing.Size(77, 15)
        Me.ConfigImport.TabIndex = 34
        Me.ConfigImport.TabStop = True
        Me.ConfigImport.Text = "設定読み込み"
        Me.ConfigImport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConfigWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 531)
        Me.Controls.Add(Me.ConfigImport)
        Me.Controls.Add(Me.ConfigExport)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.SelectTransparentColorButton)
        Me.Controls.Add(Me.TransparentColorLabel)
        Me.Controls.Add(Me.TransparentColor)
        Me.Controls.Add(Me.DragPanel)
        Me.Controls.Add(Me.PreviewSeparate6)
        Me.Controls.Add(Me.PreviewSeparate5)
        Me.Controls.Add(Me.PreviewSeparate4)
        Me.Controls.Add(Me.PreviewSeparate3)
        Me.Controls.Add(Me.PreviewSeparate2)
        Me.Controls.Add(Me.PreviewSeparate1)
        Me.Controls.Add(Me.PreviewSecond)
        Me.Controls.Add(Me.PreviewMinute)
        Me.Controls.Add(Me.PreviewHour)
        Me.Controls.Add(Me.PreviewDay)
        Me.Controls.Add(Me.PreviewMonth)
        Me.Controls.Add(Me.PreviewYear)
        Me.Controls.Add(Me.SelectPicButton)
        Me.Controls.Add(Me.ImageFileName)
        Me.Controls.Add(Me.ImageFileNameLabel)
        Me.Controls.Add(Me.TabControls)
        Me.Controls.Add(Me.NgButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.previewPicture)
        Me.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ConfigWindow"
        Me.Text = "VisualClock設定"
        CType(Me.previewPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControls.ResumeLayout(False)
        Me.TabPageYear.ResumeLayout(False)
        Me.TabPageMonth.ResumeLayout(False)
        Me.TabPageDay.ResumeLayout(False)
        Me.TabPageHour.ResumeLayout(False)
        Me.TabPageMinute.ResumeLayout(False)
        Me.TabPageSecond.ResumeLayout(False)
        Me.TabPageSeparate1.ResumeLayout(False)
        Me.TabPageSeparate2.ResumeLayout(False)
        Me.TabPageSeparate3.ResumeLayout(False)
        Me.TabPageSeparate4.ResumeLayout(False)
        Me.TabPageSeparate5.ResumeLayout(False)
        Me.TabPageSeparate6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents previewPicture As PictureBox
    Friend WithEvents OkButton As Button
    Friend WithEvents NgButton As Button
    Friend WithEvents TabControls As TabControl
    Friend WithEvents TabPageYear As TabPage
    Friend WithEvents TabPageSeparate1 As TabPage
    Friend WithEvents TabPageMonth As TabPage
    Friend WithEvents TabPageSeparate2 As TabPage
    Friend WithEvents TabPageDay As TabPage
    Friend WithEvents TabPageSeparate3 As TabPage
    Friend WithEvents TabPageHour As TabPage
    Friend WithEvents TabPageSeparate4 As TabPage
    Friend WithEvents TabPageMinute As TabPage
    Friend WithEvents TabPageSeparate5 As TabPage
    Friend WithEvents TabPageSecond As TabPage
    Friend WithEvents TabPageSeparate6 As TabPage
    Friend WithEvents ImageFileNameLabel As Label
    Friend WithEvents ImageFileName As TextBox
    Friend WithEvents SelectPicButton As Button
    Friend WithEvents PreviewYear As Label
    Friend WithEvents StyleControlYear As StyleControl
    Friend WithEvents StyleControlMonth As StyleControl
    Friend WithEvents StyleControlDay As StyleControl
    Friend WithEvents StyleControlHour As StyleControl
    Friend WithEvents StyleControlMinute As StyleControl
    Friend WithEvents StyleControlSecond As StyleControl
    Friend WithEvents PreviewMonth As Label
    Friend WithEvents PreviewDay As Label
    Friend WithEvents StyleControlSeparate1 As StyleControl
    Friend WithEvents StyleControlSeparate2 As StyleControl
    Friend WithEvents StyleControlSeparate3 As StyleControl
    Friend WithEvents StyleControlSeparate4 As StyleControl
    Friend WithEvents StyleControlSeparate5 As StyleControl
    Friend WithEvents StyleControlSeparate6 As StyleControl
    Friend WithEvents PreviewHour As Label
    Friend WithEvents PreviewMinute As Label
    Friend WithEvents PreviewSecond As Label
    Friend WithEvents PreviewSeparate1 As Label
    Friend WithEvents PreviewSeparate2 As Label
    Friend WithEvents PreviewSeparate3 As Label
    Friend WithEvents PreviewSeparate4 As Label
    Friend WithEvents PreviewSeparate5 As Label
    Friend WithEvents PreviewSeparate6 As Label
    Friend WithEvents DragPanel As Panel
    Friend WithEvents TransparentColor As TextBox
    Friend WithEvents TransparentColorLabel As Label
    Friend WithEvents SelectTransparentColorButton As Button
    Friend WithEvents VersionLabel As Label
    Friend WithEvents ConfigExport As LinkLabel
    Friend WithEvents ConfigImport As LinkLabel
End Class
