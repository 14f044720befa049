<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.CurrentTimeYear = New System.Windows.Forms.Label()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CurrentTimeMonth = New System.Windows.Forms.Label()
        Me.CurrentTimeDay = New System.Windows.Forms.Label()
        Me.CurrentTimeSecond = New System.Windows.Forms.Label()
        Me.CurrentTimeMinute = New System.Windows.Forms.Label()
        Me.CurrentTimeHour = New System.Windows.Forms.Label()
        Me.CurrentTimeSeparate1 = New System.Windows.Forms.Label()
        Me.CurrentTimeSeparate2 = New System.Windows.Forms.Label()
        Me.CurrentTimeSeparate3 = New System.Windows.Forms.Label()
        Me.CurrentTimeSeparate6 = New System.Windows.Forms.Label()
        Me.CurrentTimeSeparate5 = New System.Windows.Forms.Label()
        Me.CurrentTimeSeparate4 = New System.Windows.Forms.Label()
        Me.ImageBox = New System.Windows.Forms.PictureBox()
        CType(Me.ImageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CurrentTimeYear
        '
        Me.CurrentTimeYear.AutoSize = True
        Me.CurrentTimeYear.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeYear.Location = New System.Drawing.Point(12, 9)
        Me.CurrentTimeYear.Name = "CurrentTimeYear"
        Me.CurrentTimeYear.Size = New System.Drawing.Size(115, 61)
        Me.CurrentTimeYear.TabIndex = 0
        Me.CurrentTimeYear.Text = "yyyy"
        Me.CurrentTimeYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RefreshTimer
        '
        '
        'CurrentTimeMonth
        '
        Me.CurrentTimeMonth.AutoSize = True
        Me.CurrentTimeMonth.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeMonth.Location = New System.Drawing.Point(12, 183)
        Me.CurrentTimeMonth.Name = "CurrentTimeMonth"
        Me.CurrentTimeMonth.Size = New System.Drawing.Size(99, 61)
        Me.CurrentTimeMonth.TabIndex = 1
        Me.CurrentTimeMonth.Text = "MM"
        Me.CurrentTimeMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurrentTimeDay
        '
        Me.CurrentTimeDay.AutoSize = True
        Me.CurrentTimeDay.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeDay.Location = New System.Drawing.Point(26, 349)
        Me.CurrentTimeDay.Name = "CurrentTimeDay"
        Me.CurrentTimeDay.Size = New System.Drawing.Size(77, 61)
        Me.CurrentTimeDay.TabIndex = 2
        Me.CurrentTimeDay.Text = "dd"
        Me.CurrentTimeDay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurrentTimeSecond
        '
        Me.CurrentTimeSecond.AutoSize = True
        Me.CurrentTimeSecond.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeSecond.Location = New System.Drawing.Point(238, 349)
        Me.CurrentTimeSecond.Name = "CurrentTimeSecond"
        Me.CurrentTimeSecond.Size = New System.Drawing.Size(71, 61)
        Me.CurrentTimeSecond.TabIndex = 5
        Me.CurrentTimeSecond.Text = "ss"
        Me.CurrentTimeSecond.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurrentTimeMinute
        '
        Me.CurrentTimeMinute.AutoSize = True
        Me.CurrentTimeMinute.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeMinute.Location = New System.Drawing.Point(238, 183)
        Me.CurrentTimeMinute.Name = "CurrentTimeMinute"
        Me.CurrentTimeMinute.Size = New System.Drawing.Size(103, 61)
        Me.CurrentTimeMinute.TabIndex = 4
        Me.CurrentTimeMinute.Text = "mm"
        Me.CurrentTimeMinute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurrentTimeHour
        '
        Me.CurrentTimeHour.AutoSize = True
        Me.CurrentTimeHour.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeHour.Location = New System.Drawing.Point(238, 9)
        Me.CurrentTimeHour.Name = "CurrentTimeHour"
        Me.CurrentTimeHour.Size = New System.Drawing.Size(77, 61)
        Me.CurrentTimeHour.TabIndex = 3
        Me.CurrentTimeHour.Text = "hh"
        Me.CurrentTimeHour.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurrentTimeSeparate1
        '
        Me.CurrentTimeSeparate1.AutoSize = True
        Me.CurrentTimeSeparate1.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeSeparate1.Location = New System.Drawing.Point(133, 9)
        Me.CurrentTimeSeparate1.Name = "CurrentTimeSeparate1"
        Me.CurrentTimeSeparate1.Size = New System.Drawing.Size(80, 61)
        Me.CurrentTimeSeparate1.TabIndex = 6
        Me.CurrentTimeSeparate1.Text = "年"
        Me.CurrentTimeSeparate1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CurrentTimeSeparate2
        '
        Me.CurrentTimeSeparate2.AutoSize = True
        Me.CurrentTimeSeparate2.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeSeparate2.Location = New System.Drawing.Point(133, 183)
        Me.CurrentTimeSeparate2.Name = "CurrentTimeSeparate2"
        Me.CurrentTimeSeparate2.Size = New System.Drawing.Size(80, 61)
        Me.CurrentTimeSeparate2.TabIndex = 7
        Me.CurrentTimeSeparate2.Text = "月"
        Me.CurrentTimeSeparate2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CurrentTimeSeparate3
        '
        Me.CurrentTimeSeparate3.AutoSize = True
        Me.CurrentTimeSeparate3.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeSeparate3.Location = New System.Drawing.Point(133, 349)
        Me.CurrentTimeSeparate3.Name = "CurrentTimeSeparate3"
        Me.CurrentTimeSeparate3.Size = New System.Drawing.Size(80, 61)
        Me.CurrentTimeSeparate3.TabIndex = 8
        Me.CurrentTimeSeparate3.Text = "日"
        Me.CurrentTimeSeparate3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CurrentTimeSeparate6
        '
        Me.CurrentTimeSeparate6.AutoSize = True
        Me.CurrentTimeSeparate6.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeSeparate6.Location = New System.Drawing.Point(346, 349)
        Me.CurrentTimeSeparate6.Name = "CurrentTimeSeparate6"
        Me.CurrentTimeSeparate6.Size = New System.Drawing.Size(80, 61)
        Me.CurrentTimeSeparate6.TabIndex = 11
        Me.CurrentTimeSeparate6.Text = "秒"
        Me.CurrentTimeSeparate6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CurrentTimeSeparate5
        '
        Me.CurrentTimeSeparate5.AutoSize = True
        Me.CurrentTimeSeparate5.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeSeparate5.Location = New System.Drawing.Point(346, 183)
        Me.CurrentTimeSeparate5.Name = "CurrentTimeSeparate5"
        Me.CurrentTimeSeparate5.Size = New System.Drawing.Size(80, 61)
        Me.CurrentTimeSeparate5.TabIndex = 10
        Me.CurrentTimeSeparate5.Text = "分"
        Me.CurrentTimeSeparate5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CurrentTimeSeparate4
        '
        Me.CurrentTimeSeparate4.AutoSize = True
        Me.CurrentTimeSeparate4.Font = New System.Drawing.Font("DIN 2014", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.CurrentTimeSeparate4.Location = New System.Drawing.Point(346, 9)
        Me.CurrentTimeSeparate4.Name = "CurrentTimeSeparate4"
        Me.CurrentTimeSeparate4.Size = New System.Drawing.Size(80, 61)
        Me.CurrentTimeSeparate4.TabIndex = 9
        Me.CurrentTimeSeparate4.Text = "時"
        Me.CurrentTimeSeparate4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageBox
        '
        Me.ImageBox.Location = New System.Drawing.Point(81, 435)
        Me.ImageBox.Name = "ImageBox"
        Me.ImageBox.Size = New System.Drawing.Size(100, 50)
        Me.ImageBox.TabIndex = 12
        Me.ImageBox.TabStop = False
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 480)
        Me.Controls.Add(Me.ImageBox)
        Me.Controls.Add(Me.CurrentTimeSeparate6)
        Me.Controls.Add(Me.CurrentTimeSeparate5)
        Me.Controls.Add(Me.CurrentTimeSeparate4)
        Me.Controls.Add(Me.CurrentTimeSeparate3)
        Me.Controls.Add(Me.CurrentTimeSeparate2)
        Me.Controls.Add(Me.CurrentTimeSeparate1)
        Me.Controls.Add(Me.CurrentTimeSecond)
        Me.Controls.Add(Me.CurrentTimeMinute)
        Me.Controls.Add(Me.CurrentTimeHour)
        Me.Controls.Add(Me.CurrentTimeDay)
        Me.Controls.Add(Me.CurrentTimeMonth)
        Me.Controls.Add(Me.CurrentTimeYear)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainWindow"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "デジクロ"
        CType(Me.ImageBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CurrentTimeYear As Label
    Friend WithEvents RefreshTimer As Timer
    Friend WithEvents CurrentTimeMonth As Label
    Friend WithEvents CurrentTimeDay As Label
    Friend WithEvents CurrentTimeSecond As Label
    Friend WithEvents CurrentTimeMinute As Label
    Friend WithEvents CurrentTimeHour As Label
    Friend WithEvents CurrentTimeSeparate1 As Label
    Friend WithEvents CurrentTimeSeparate2 As Label
    Friend WithEvents CurrentTimeSeparate3 As Label
    Friend WithEvents CurrentTimeSeparate6 As Label
    Friend WithEvents CurrentTimeSeparate5 As Label
    Friend WithEvents CurrentTimeSeparate4 As Label
    Friend WithEvents ImageBox As PictureBox
End Class
