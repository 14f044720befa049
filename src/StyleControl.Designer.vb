<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class StyleControl
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        GroupBox3 = New GroupBox()
        Label6 = New Label()
        CustomPointX = New NumericUpDown()
        Label4 = New Label()
        CustomPointY = New NumericUpDown()
        customColor = New TextBox()
        GroupBox1 = New GroupBox()
        customColorSelect = New Button()
        Label1 = New Label()
        customFontSelect = New Button()
        Label5 = New Label()
        customFontStyle = New TextBox()
        Label3 = New Label()
        Label2 = New Label()
        customFontSize = New TextBox()
        customFontName = New TextBox()
        IsShowCheck = New CheckBox()
        ModeGroup = New GroupBox()
        ModeValue4 = New RadioButton()
        ModeValue3 = New RadioButton()
        ModeValue2 = New RadioButton()
        ModeValue1 = New RadioButton()
        SeparateGroup = New GroupBox()
        SeparateText = New TextBox()
        GroupBox3.SuspendLayout()
        CType(CustomPointX, ComponentModel.ISupportInitialize).BeginInit()
        CType(CustomPointY, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox1.SuspendLayout()
        ModeGroup.SuspendLayout()
        SeparateGroup.SuspendLayout()
        SuspendLayout()
        ' 
        ' GroupBox3
        ' 
        GroupBox3.Controls.Add(Label6)
        GroupBox3.Controls.Add(CustomPointX)
        GroupBox3.Controls.Add(Label4)
        GroupBox3.Controls.Add(CustomPointY)
        GroupBox3.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        GroupBox3.Location = New Point(4, 158)
        GroupBox3.Margin = New Padding(4)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Padding = New Padding(4)
        GroupBox3.Size = New Size(188, 66)
        GroupBox3.TabIndex = 12
        GroupBox3.TabStop = False
        GroupBox3.Text = "表示位置"
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(103, 20)
        Label6.Margin = New Padding(4, 0, 4, 0)
        Label6.Name = "Label6"
        Label6.Size = New Size(43, 15)
        Label6.TabIndex = 6
        Label6.Text = "横位置"
        ' 
        ' CustomPointX
        ' 
        CustomPointX.BorderStyle = BorderStyle.FixedSingle
        CustomPointX.ImeMode = ImeMode.Disable
        CustomPointX.Location = New Point(103, 37)
        CustomPointX.Margin = New Padding(2)
        CustomPointX.Maximum = New Decimal(New Integer() {480, 0, 0, 0})
        CustomPointX.Name = "CustomPointX"
        CustomPointX.Size = New Size(74, 23)
        CustomPointX.TabIndex = 5
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(25, 20)
        Label4.Margin = New Padding(4, 0, 4, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(43, 15)
        Label4.TabIndex = 4
        Label4.Text = "縦位置"
        ' 
        ' CustomPointY
        ' 
        CustomPointY.BorderStyle = BorderStyle.FixedSingle
        CustomPointY.ImeMode = ImeMode.Disable
        CustomPointY.Location = New Point(24, 37)
        CustomPointY.Margin = New Padding(2)
        CustomPointY.Maximum = New Decimal(New Integer() {480, 0, 0, 0})
        CustomPointY.Name = "CustomPointY"
        CustomPointY.Size = New Size(74, 23)
        CustomPointY.TabIndex = 0
        ' 
        ' customColor
        ' 
        customColor.BorderStyle = BorderStyle.FixedSingle
        customColor.Location = New Point(25, 85)
        customColor.Margin = New Padding(4)
        customColor.Name = "customColor"
        customColor.ReadOnly = True
        customColor.Size = New Size(43, 23)
        customColor.TabIndex = 11
        customColor.TabStop = False
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(customColorSelect)
        GroupBox1.Controls.Add(Label1)
        GroupBox1.Controls.Add(customColor)
        GroupBox1.Controls.Add(customFontSelect)
        GroupBox1.Controls.Add(Label5)
        GroupBox1.Controls.Add(customFontStyle)
        GroupBox1.Controls.Add(Label3)
        GroupBox1.Controls.Add(Label2)
        GroupBox1.Controls.Add(customFontSize)
        GroupBox1.Controls.Add(customFontName)
        GroupBox1.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        GroupBox1.Location = New Point(4, 31)
        GroupBox1.Margin = New Padding(4)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Padding = New Padding(4)
        GroupBox1.Size = New Size(390, 116)
        GroupBox1.TabIndex = 10
        GroupBox1.TabStop = False
        GroupBox1.Text = "書式"
        ' 
        ' customColorSelect
        ' 
        customColorSelect.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        customColorSelect.Location = New Point(76, 85)
        customColorSelect.Margin = New Padding(4)
        customColorSelect.Name = "customColorSelect"
        customColorSelect.Size = New Size(45, 23)
        customColorSelect.TabIndex = 13
        customColorSelect.Text = "選択"
        customColorSelect.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label1.Location = New Point(25, 66)
        Label1.Margin = New Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(19, 15)
        Label1.TabIndex = 12
        Label1.Text = "色"
        ' 
        ' customFontSelect
        ' 
        customFontSelect.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        customFontSelect.Location = New Point(337, 39)
        customFontSelect.Margin = New Padding(4)
        customFontSelect.Name = "customFontSelect"
        customFontSelect.Size = New Size(45, 23)
        customFontSelect.TabIndex = 9
        customFontSelect.Text = "選択"
        customFontSelect.UseVisualStyleBackColor = True
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label5.Location = New Point(185, 20)
        Label5.Margin = New Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New Size(44, 15)
        Label5.TabIndex = 8
        Label5.Text = "スタイル"
        ' 
        ' customFontStyle
        ' 
        customFontStyle.BorderStyle = BorderStyle.FixedSingle
        customFontStyle.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        customFontStyle.Location = New Point(185, 39)
        customFontStyle.Margin = New Padding(4)
        customFontStyle.Name = "customFontStyle"
        customFontStyle.ReadOnly = True
        customFontStyle.Size = New Size(101, 23)
        customFontStyle.TabIndex = 7
        customFontStyle.TabStop = False
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label3.Location = New Point(294, 20)
        Label3.Margin = New Padding(4, 0, 4, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(35, 15)
        Label3.TabIndex = 4
        Label3.Text = "サイズ"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label2.Location = New Point(24, 20)
        Label2.Margin = New Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(52, 15)
        Label2.TabIndex = 3
        Label2.Text = "フォント名"
        ' 
        ' customFontSize
        ' 
        customFontSize.BorderStyle = BorderStyle.FixedSingle
        customFontSize.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        customFontSize.Location = New Point(294, 39)
        customFontSize.Margin = New Padding(4)
        customFontSize.Name = "customFontSize"
        customFontSize.ReadOnly = True
        customFontSize.Size = New Size(35, 23)
        customFontSize.TabIndex = 2
        customFontSize.TabStop = False
        customFontSize.TextAlign = HorizontalAlignment.Right
        ' 
        ' customFontName
        ' 
        customFontName.BorderStyle = BorderStyle.FixedSingle
        customFontName.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        customFontName.Location = New Point(25, 39)
        customFontName.Margin = New Padding(4)
        customFontName.Name = "customFontName"
        customFontName.ReadOnly = True
        customFontName.Size = New Size(152, 23)
        customFontName.TabIndex = 1
        customFontName.TabStop = False
        ' 
        ' IsShowCheck
        ' 
        IsShowCheck.AutoSize = True
        IsShowCheck.Location = New Point(4, 4)
        IsShowCheck.Margin = New Padding(4)
        IsShowCheck.Name = "IsShowCheck"
        IsShowCheck.Size = New Size(69, 19)
        IsShowCheck.TabIndex = 13
        IsShowCheck.Text = "表示する"
        IsShowCheck.UseVisualStyleBackColor = True
        ' 
        ' ModeGroup
        ' 
        ModeGroup.Controls.Add(ModeValue4)
        ModeGroup.Controls.Add(ModeValue3)
        ModeGroup.Controls.Add(ModeValue2)
        ModeGroup.Controls.Add(ModeValue1)
        ModeGroup.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        ModeGroup.Location = New Point(199, 158)
        ModeGroup.Name = "ModeGroup"
        ModeGroup.Size = New Size(194, 66)
        ModeGroup.TabIndex = 14
        ModeGroup.TabStop = False
        ModeGroup.Text = "書式"
        ' 
        ' ModeValue4
        ' 
        ModeValue4.AutoSize = True
        ModeValue4.Location = New Point(102, 42)
        ModeValue4.Name = "ModeValue4"
        ModeValue4.Size = New Size(67, 19)
        ModeValue4.TabIndex = 3
        ModeValue4.TabStop = True
        ModeValue4.Text = "西暦4桁"
        ModeValue4.UseVisualStyleBackColor = True
        ' 
        ' ModeValue3
        ' 
        ModeValue3.AutoSize = True
        ModeValue3.Location = New Point(16, 42)
        ModeValue3.Name = "ModeValue3"
        ModeValue3.Size = New Size(67, 19)
        ModeValue3.TabIndex = 2
        ModeValue3.TabStop = True
        ModeValue3.Text = "西暦2桁"
        ModeValue3.UseVisualStyleBackColor = True
        ' 
        ' ModeValue2
        ' 
        ModeValue2.AutoSize = True
        ModeValue2.Location = New Point(102, 19)
        ModeValue2.Name = "ModeValue2"
        ModeValue2.Size = New Size(67, 19)
        ModeValue2.TabIndex = 1
        ModeValue2.TabStop = True
        ModeValue2.Text = "西暦4桁"
        ModeValue2.UseVisualStyleBackColor = True
        ' 
        ' ModeValue1
        ' 
        ModeValue1.AutoSize = True
        ModeValue1.Location = New Point(16, 19)
        ModeValue1.Name = "ModeValue1"
        ModeValue1.Size = New Size(67, 19)
        ModeValue1.TabIndex = 0
        ModeValue1.TabStop = True
        ModeValue1.Text = "西暦2桁"
        ModeValue1.UseVisualStyleBackColor = True
        ' 
        ' SeparateGroup
        ' 
        SeparateGroup.Controls.Add(SeparateText)
        SeparateGroup.Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        SeparateGroup.Location = New Point(199, 158)
        SeparateGroup.Name = "SeparateGroup"
        SeparateGroup.Size = New Size(194, 66)
        SeparateGroup.TabIndex = 17
        SeparateGroup.TabStop = False
        SeparateGroup.Text = "文字"
        ' 
        ' SeparateText
        ' 
        SeparateText.BorderStyle = BorderStyle.FixedSingle
        SeparateText.ImeMode = ImeMode.On
        SeparateText.Location = New Point(15, 36)
        SeparateText.Margin = New Padding(4)
        SeparateText.MaxLength = 10
        SeparateText.Name = "SeparateText"
        SeparateText.Size = New Size(57, 23)
        SeparateText.TabIndex = 12
        SeparateText.TabStop = False
        ' 
        ' StyleControl
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(SeparateGroup)
        Controls.Add(ModeGroup)
        Controls.Add(IsShowCheck)
        Controls.Add(GroupBox3)
        Controls.Add(GroupBox1)
        Font = New Font("Yu Gothic UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Name = "StyleControl"
        Size = New Size(404, 240)
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        CType(CustomPointX, ComponentModel.ISupportInitialize).EndInit()
        CType(CustomPointY, ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        ModeGroup.ResumeLayout(False)
        ModeGroup.PerformLayout()
        SeparateGroup.ResumeLayout(False)
        SeparateGroup.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CustomPointX As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents CustomPointY As NumericUpDown
    Friend WithEvents customColor As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents customFontSelect As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents customFontStyle As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents customFontSize As TextBox
    Friend WithEvents customFontName As TextBox
    Friend WithEvents IsShowCheck As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ModeGroup As GroupBox
    Friend WithEvents ModeValue4 As RadioButton
    Friend WithEvents ModeValue3 As RadioButton
    Friend WithEvents ModeValue2 As RadioButton
    Friend WithEvents ModeValue1 As RadioButton
    Friend WithEvents SeparateGroup As GroupBox
    Friend WithEvents SeparateText As TextBox
    Friend WithEvents customColorSelect As Button
End Class
