' Shows an information notice. The link opens its own text through the shell, and OK sets ReadFlg
' to 'Y' for the row whose SEQ is in txt_SEQ before closing, but only when chk_Readed is ticked.
Imports System.Data.OleDb
Public Class F_Information

    Private Sub Link_URL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_URL.LinkClicked
        Try
            Process.Start(Link_URL.Text)
        Catch ex As Exception
            MessageBox.Show("Error-Inf01：インターネットサイトを開けません。", Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub TS_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_OK.Click
        Dim dbCom As New OleDb.OleDbCommand

        If chk_Readed.Checked Then

            Try
                dbCom = Pub_con.CreateCommand
                ' OleDb binds ? placeholders by position, so the name "@SEQ" is ignored and only
                ' the order matters.
                dbCom.CommandText = "UPDATE T_Information SET ReadFlg = 'Y' WHERE SEQ = ?"
                dbCom.Parameters.AddWithValue("@SEQ", txt_SEQ.Text)
                dbCom.ExecuteNonQuery()
                dbCom.Dispose()

            Catch ex As Exception
                ' An update error shows nothing, and the form still closes.
                dbCom.Dispose()
            End Try

        End If

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub TS_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_Close.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
