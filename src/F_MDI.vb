Public Class F_MDI

    Private ConnectFLG As Boolean

    'フォームロード
    Private Sub F_MDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Pub_CurrentPath = My.Application.Info.DirectoryPath

        Try
            Pub_ProductKey_Check()
            Sub_ProductSet()

            Func_DBConnect(IO.Path.Combine(Pub_CurrentPath, Pub_DefaultDataFileName))
            ConnectFLG = True

            Pub_DataAllCnt = VB_DCount("*", "T_ShootInfo", "")

        Catch ex As Exception
            MessageBox.Show(ex.Message, Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End Try

        Pub_Button_OnOff(Pub_DataAllCnt > 0, "")

    End Sub

    'フォームクローズ（集計データの切断と最適化）
    Private Sub F_MDI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If ConnectFLG = False Then Exit Sub
        ConnectFLG = False

        Try
            Func_DBDisConnect()
            Func_OptimizeMDB(IO.Path.Combine(Pub_CurrentPath, Pub_DefaultDataFileName), _
                             IO.Path.Combine(Pub_CurrentPath, Pub_OptimizeFileName))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'プロダクトキーの登録状況に応じてシステム名と読込上限を設定
    Private Sub Sub_ProductSet()

        If Pub_ProductFLG = True Then
            Pub_SysName = "Exif-Sum"
            Pub_FileLimit = Integer.MaxValue
        Else
            Pub_SysName = "Exif-Sum 試用版"
            Pub_FileLimit = Pub_FileLimitTrial
        End If

        Me.Text = Pub_SysName

    End Sub

End Class
