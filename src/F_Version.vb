''' <summary>
''' Shows the system name and version, and opens the home page and email links through the shell,
''' reporting any launch failure as a warning.
''' </summary>
Public Class F_Version

    'フォームロード
    Private Sub F_Version_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_SystemName.Text = Pub_SysName
        lbl_Version.Text = "Version " & Pub_Version
    End Sub

    'ホームページクリック
    Private Sub Link_HomePage_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_HomePage.LinkClicked
        Try
            ' The label's own text is the target, so changing it changes the link.
            System.Diagnostics.Process.Start(Link_HomePage.Text)

        Catch ex As Exception
            MessageBox.Show("Error-Vsn01：インターネットサイトを開けません。", Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    'Emailクリック
    Private Sub Link_Email_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_Email.LinkClicked
        Try
            ' The mailto: prefix lets the shell open the default mail program.
            System.Diagnostics.Process.Start("mailto:" & Link_Email.Text)
        Catch ex As Exception
            MessageBox.Show("Error-Vsn02：メールソフトを起動できません。", Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
