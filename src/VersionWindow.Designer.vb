<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VersionWindow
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
        CloseButton = New Button()
        Label1 = New Label()
        VersionLabel = New Label()
        Label2 = New Label()
        Label3 = New Label()
        Label4 = New Label()
        Label5 = New Label()
        MemoryLabel = New Label()
        InstallLabel = New TextBox()
        Label6 = New Label()
        TItleLabel = New Label()
        CompanyLabel = New Label()
        CopyrightLabel = New Label()
        ExeLabel = New Label()
        Label9 = New Label()
        Label8 = New Label()
        DescriptionLabel = New Label()
        Label7 = New Label()
        OpenUrlLinkLabel = New LinkLabel()
        SuspendLayout()
        ' 
        ' CloseButton
        ' 
        CloseButton.Location = New Point(503, 165)
        CloseButton.Name = "CloseButton"
        CloseButton.Size = New Size(75, 23)
        CloseButton.TabIndex = 0
        CloseButton.Text = "閉じる"
        CloseButton.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label1.ImageAlign = ContentAlignment.MiddleRight
        Label1.Location = New Point(9, 41)
        Label1.Margin = New Padding(0)
        Label1.Name = "Label1"
        Label1.Size = New Size(58, 15)
        Label1.TabIndex = 1
        Label1.Text = "Version :"
        ' 
        ' VersionLabel
        ' 
        VersionLabel.AutoSize = True
        VersionLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Bold, GraphicsUnit.Point)
        VersionLabel.ImageAlign = ContentAlignment.MiddleLeft
        VersionLabel.Location = New Point(67, 41)
        VersionLabel.Margin = New Padding(0, 3, 0, 3)
        VersionLabel.Name = "VersionLabel"
        VersionLabel.Size = New Size(51, 15)
        VersionLabel.TabIndex = 2
        VersionLabel.Text = "1.0.0.0"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label2.ImageAlign = ContentAlignment.MiddleRight
        Label2.Location = New Point(273, 16)
        Label2.Margin = New Padding(0, 3, 0, 3)
        Label2.Name = "Label2"
        Label2.Size = New Size(52, 15)
        Label2.TabIndex = 3
        Label2.Text = "会社名 :"
        Label2.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label3.ImageAlign = ContentAlignment.MiddleRight
        Label3.Location = New Point(23, 143)
        Label3.Margin = New Padding(0, 3, 0, 3)
        Label3.Name = "Label3"
        Label3.Size = New Size(95, 15)
        Label3.TabIndex = 4
        Label3.Text = "インストール場所 :"
        ' 
        ' Label4
        ' 
        Label4.BorderStyle = BorderStyle.Fixed3D
        Label4.FlatStyle = FlatStyle.System
        Label4.Location = New Point(25, 110)
        Label4.Name = "Label4"
        Label4.Size = New Size(541, 2)
        Label4.TabIndex = 5
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label5.ImageAlign = ContentAlignment.MiddleRight
        Label5.Location = New Point(54, 165)
        Label5.Margin = New Padding(0, 3, 0, 3)
        Label5.Name = "Label5"
        Label5.Size = New Size(64, 15)
        Label5.TabIndex = 6
        Label5.Text = "使用メモリ :"
        ' 
        ' MemoryLabel
        ' 
        MemoryLabel.AutoSize = True
        MemoryLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        MemoryLabel.ImageAlign = ContentAlignment.MiddleLeft
        MemoryLabel.Location = New Point(118, 165)
        MemoryLabel.Margin = New Padding(0, 3, 0, 3)
        MemoryLabel.Name = "MemoryLabel"
        MemoryLabel.Size = New Size(36, 15)
        MemoryLabel.TabIndex = 7
        MemoryLabel.Text = "1.0.0"
        ' 
        ' InstallLabel
        ' 
        InstallLabel.BorderStyle = BorderStyle.None
        InstallLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        InstallLabel.Location = New Point(121, 143)
        InstallLabel.Margin = New Padding(0, 3, 0, 3)
        InstallLabel.Name = "InstallLabel"
        InstallLabel.ReadOnly = True
        InstallLabel.Size = New Size(439, 16)
        InstallLabel.TabIndex = 8
        InstallLabel.Text = "aaaaa"
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label6.ImageAlign = ContentAlignment.MiddleRight
        Label6.Location = New Point(285, 37)
        Label6.Margin = New Padding(0, 3, 0, 3)
        Label6.Name = "Label6"
        Label6.Size = New Size(40, 15)
        Label6.TabIndex = 9
        Label6.Text = "URL :"
        Label6.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' TItleLabel
        ' 
        TItleLabel.AutoSize = True
        TItleLabel.Font = New Font("Meiryo UI", 15.75F, FontStyle.Bold, GraphicsUnit.Point)
        TItleLabel.ImageAlign = ContentAlignment.MiddleLeft
        TItleLabel.Location = New Point(9, 9)
        TItleLabel.Margin = New Padding(0, 3, 0, 3)
        TItleLabel.Name = "TItleLabel"
        TItleLabel.Size = New Size(80, 26)
        TItleLabel.TabIndex = 11
        TItleLabel.Text = "タイトル"
        ' 
        ' CompanyLabel
        ' 
        CompanyLabel.AutoSize = True
        CompanyLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        CompanyLabel.ImageAlign = ContentAlignment.MiddleLeft
        CompanyLabel.Location = New Point(329, 16)
        CompanyLabel.Margin = New Padding(0, 3, 0, 3)
        CompanyLabel.Name = "CompanyLabel"
        CompanyLabel.Size = New Size(36, 15)
        CompanyLabel.TabIndex = 12
        CompanyLabel.Text = "1.0.0"
        ' 
        ' CopyrightLabel
        ' 
        CopyrightLabel.AutoSize = True
        CopyrightLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        CopyrightLabel.ImageAlign = ContentAlignment.MiddleLeft
        CopyrightLabel.Location = New Point(329, 58)
        CopyrightLabel.Margin = New Padding(0, 3, 0, 3)
        CopyrightLabel.Name = "CopyrightLabel"
        CopyrightLabel.Size = New Size(36, 15)
        CopyrightLabel.TabIndex = 13
        CopyrightLabel.Text = "1.0.0"
        ' 
        ' ExeLabel
        ' 
        ExeLabel.AutoSize = True
        ExeLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        ExeLabel.ImageAlign = ContentAlignment.MiddleLeft
        ExeLabel.Location = New Point(121, 122)
        ExeLabel.Margin = New Padding(0, 3, 0, 3)
        ExeLabel.Name = "ExeLabel"
        ExeLabel.Size = New Size(36, 15)
        ExeLabel.TabIndex = 15
        ExeLabel.Text = "1.0.0"
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label9.ImageAlign = ContentAlignment.MiddleRight
        Label9.Location = New Point(56, 122)
        Label9.Margin = New Padding(0, 3, 0, 3)
        Label9.Name = "Label9"
        Label9.Size = New Size(62, 15)
        Label9.TabIndex = 14
        Label9.Text = "ファイル名 :"
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label8.ImageAlign = ContentAlignment.MiddleRight
        Label8.Location = New Point(27, 62)
        Label8.Margin = New Padding(0, 3, 0, 3)
        Label8.Name = "Label8"
        Label8.Size = New Size(40, 15)
        Label8.TabIndex = 17
        Label8.Text = "説明 :"
        Label8.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' DescriptionLabel
        ' 
        DescriptionLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        DescriptionLabel.ImageAlign = ContentAlignment.MiddleLeft
        DescriptionLabel.Location = New Point(67, 62)
        DescriptionLabel.Margin = New Padding(0, 3, 12, 3)
        DescriptionLabel.Name = "DescriptionLabel"
        DescriptionLabel.Size = New Size(194, 45)
        DescriptionLabel.TabIndex = 18
        DescriptionLabel.Text = "ここに説明文が表示されます。"
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Label7.ImageAlign = ContentAlignment.MiddleRight
        Label7.Location = New Point(273, 58)
        Label7.Margin = New Padding(0, 3, 0, 3)
        Label7.Name = "Label7"
        Label7.Size = New Size(52, 15)
        Label7.TabIndex = 19
        Label7.Text = "著作権 :"
        Label7.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' OpenUrlLinkLabel
        ' 
        OpenUrlLinkLabel.AutoSize = True
        OpenUrlLinkLabel.Font = New Font("Meiryo UI", 9F, FontStyle.Regular, GraphicsUnit.Point)
        OpenUrlLinkLabel.LinkBehavior = LinkBehavior.NeverUnderline
        OpenUrlLinkLabel.Location = New Point(329, 37)
        OpenUrlLinkLabel.Name = "OpenUrlLinkLabel"
        OpenUrlLinkLabel.Size = New Size(110, 15)
        OpenUrlLinkLabel.TabIndex = 20
        OpenUrlLinkLabel.TabStop = True
        OpenUrlLinkLabel.Text = "https://www.vendor.example"
        OpenUrlLinkLabel.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' VersionWindow
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(590, 194)
        Controls.Add(OpenUrlLinkLabel)
        Controls.Add(Label7)
        Controls.Add(DescriptionLabel)
        Controls.Add(Label8)
        Controls.Add(ExeLabel)
        Controls.Add(Label9)
        Controls.Add(CopyrightLabel)
        Controls.Add(CompanyLabel)
        Controls.Add(TItleLabel)
        Controls.Add(Label6)
        Controls.Add(InstallLabel)
        Controls.Add(MemoryLabel)
        Controls.Add(Label5)
        Controls.Add(Label4)
        Controls.Add(Label3)
        Controls.Add(Label2)
        Controls.Add(VersionLabel)
        Controls.Add(Label1)
        Controls.Add(CloseButton)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        Name = "VersionWindow"
        Text = "Visual Clock バージョン情報"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents CloseButton As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents VersionLabel As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents MemoryLabel As Label
    Friend WithEvents InstallLabel As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TItleLabel As Label
    Friend WithEvents CompanyLabel As Label
    Friend WithEvents CopyrightLabel As Label
    Friend WithEvents ExeLabel As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents OpenUrlLinkLabel As LinkLabel

End Class
