''' <summary>
''' Shows an about dialog that fills its labels from the running assembly's metadata when the form
''' loads, and closes with an OK result when its close button is clicked. When the link label is
''' clicked, it is marked visited and its own text is handed to the shell to open.
''' </summary>
Public Class VersionWindow
    '--------------------------------------------------------------------------------------------------------------------------
    ' ロード時に実行する処理
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub VersionWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Labels are filled only once, at load, so the memory figure is a snapshot that does not
        ' change while the window stays open.
        Me.ShowApplicationInfo()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------
    ' 閉じるボタンをクリック
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Assigning DialogResult closes a form shown with ShowDialog and returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------
    ' アプリケーション情報表示
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub ShowApplicationInfo()
        With My.Application.Info
            TItleLabel.Text = .ProductName
            DescriptionLabel.Text = .Description
            CompanyLabel.Text = .CompanyName
            CopyrightLabel.Text = .Copyright
            InstallLabel.Text = .DirectoryPath
            ' The file name is built by appending .exe to the assembly name, not read from the
            ' running file.
            ExeLabel.Text = .AssemblyName & ".exe"
            VersionLabel.Text = My.Application.Info.Version.ToString()
            ' WorkingSet is in bytes, so 52,428,800 / 1024 / 1024 gives 50. The format adds one
            ' decimal and thousands separators and right-aligns the number to six characters,
            ' giving "  50.0MB".
            MemoryLabel.Text = String.Format("{0,6:#,##0.0}MB", My.Application.Info.WorkingSet / 1024 / 1024)
        End With
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------
    ' linkをクリック
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub OpenUrlLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles OpenUrlLinkLabel.LinkClicked
        ' ラベルに色付ける
        OpenUrlLinkLabel.LinkVisited = True
        ' UseShellExecuteをtrueにする
        System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(OpenUrlLinkLabel.Text) With {.UseShellExecute = True})
    End Sub
End Class
