''' <summary>
''' Main window that connects to the data file at load, shows the oldest unread notice, and reads
''' the selected photos into T_ShootInfo. Sub_ProductSet runs at load and after each key entry,
''' because it sets the title, the Pub_SysName used as the caption of every message box, and the
''' per-read file limit. Pub_DataAllCnt caches the row count of T_ShootInfo. That count decides the
''' button state and whether a new read asks before clearing. ConnectFLG ties the connect in Load to
''' the single disconnect and optimize at close.
''' </summary>
Public Class F_MDI

    Private ConnectFLG As Boolean

    'フォームロード
    Private Sub F_MDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Pub_CurrentPath = My.Application.Info.DirectoryPath

        Try
            Pub_ProductKey_Check()
            Sub_ProductSet()

            Func_DBConnect(IO.Path.Combine(Pub_CurrentPath, Pub_DefaultDataFileName))
            ' Set only after a successful connect, so FormClosed skips disconnecting when the
            ' connect itself failed.
            ConnectFLG = True

            Pub_DataAllCnt = VB_DCount("*", "T_ShootInfo", "")

        Catch ex As Exception
            MessageBox.Show(ex.Message, Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Closing from Load raises FormClosed, which disconnects and optimizes only if
            ' ConnectFLG was set before the failure, e.g. when the connect worked but the count
            ' failed.
            Me.Close()
            Exit Sub
        End Try

        Pub_Button_OnOff(Pub_DataAllCnt > 0, "")

        Sub_Information()

    End Sub

    '未読のお知らせのうち最も古いものを表示
    Private Sub Sub_Information()

        Dim DBCmd As OleDb.OleDbCommand
        Dim DBReader As OleDb.OleDbDataReader
        Dim FrmInfo As New F_Information

        Try
            DBCmd = New OleDb.OleDbCommand("SELECT SEQ, Title, InfoDate, URL, Messege FROM T_Information" _
                                           & " WHERE ReadFlg IS NULL OR ReadFlg <> 'Y' ORDER BY SEQ", Pub_con)
            ' Rows whose ReadFlg is NULL or anything but 'Y' count as unread; ORDER BY SEQ puts
            ' the oldest first and only that first row is read.
            DBReader = DBCmd.ExecuteReader()

            If DBReader.Read() = False Then
                DBReader.Close()
                Exit Sub
            End If

            ' VB_Nz turns NULL or blank columns into an empty string, so no label receives DBNull.
            FrmInfo.txt_SEQ.Text = VB_Nz(DBReader.GetValue(0))
            FrmInfo.lbl_Title.Text = VB_Nz(DBReader.GetValue(1))
            FrmInfo.lbl_InfoDate.Text = VB_Nz(DBReader.GetValue(2))
            FrmInfo.Link_URL.Text = VB_Nz(DBReader.GetValue(3))
            FrmInfo.lbl_Messege.Text = VB_Nz(DBReader.GetValue(4))
            DBReader.Close()
            DBCmd.Dispose()

        Catch ex As Exception
            MessageBox.Show("Error-Mdi02：お知らせを読み込めません。" & vbCrLf & ex.Message, _
                            Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        FrmInfo.ShowDialog()

    End Sub

    'バージョン情報
    Private Sub Mn_Help_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mn_Help_Version.Click

        Dim FrmVersion As New F_Version
        FrmVersion.ShowDialog(Me)

    End Sub

    'プロダクトキー登録
    Private Sub Mn_Help_Key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mn_Help_Key.Click

        Dim KeyID As String

        KeyID = InputBox("プロダクトキーを入力してください。", Pub_SysName)
        ' InputBox returns an empty string when cancelled or left blank, so both end here without
        ' touching the stored key.
        If KeyID.Length = 0 Then Exit Sub

        Try
            Pub_ProductKey_Store(KeyID)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Re-evaluates title, caption and file limit from Pub_ProductFLG as left by the store
        ' step, so the result message below already uses the new caption.
        Sub_ProductSet()
        Pub_Button_OnOff(Pub_DataAllCnt > 0, "")

        If Pub_ProductFLG = True Then
            MessageBox.Show("プロダクトキーを登録しました。", Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Error-Mdi03：プロダクトキーが正しくありません。", Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    'フォームクローズ（集計データの切断と最適化）
    Private Sub F_MDI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Guards against a connect that never succeeded; it is reset before the work so a second
        ' close finds it False and does nothing.
        If ConnectFLG = False Then Exit Sub
        ConnectFLG = False

        Try
            ' The connection is released before the data file path is handed to Func_OptimizeMDB
            ' together with the optimize file path.
            Func_DBDisConnect()
            Func_OptimizeMDB(IO.Path.Combine(Pub_CurrentPath, Pub_DefaultDataFileName), _
                             IO.Path.Combine(Pub_CurrentPath, Pub_OptimizeFileName))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '新規集計
    Private Sub S_Menu_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Menu_New.Click

        If Pub_DataAllCnt > 0 Then
            If MessageBox.Show("集計済みのデータを削除して、新規に集計しますか？", Pub_SysName, _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        End If

        Sub_ExifRead("NEW")

    End Sub

    '追加集計
    Private Sub S_Menu_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S_Menu_Add.Click

        Sub_ExifRead("ADD")

    End Sub

    '写真の選択、Exif情報の読込と集計結果レポートの表示
    Private Sub Sub_ExifRead(ByVal Mode As String)

        Dim openFileDialog1 As New OpenFileDialog()
        Dim DsResult As New DataSet
        Dim AryError As New ArrayList
        Dim FrmResult As F_ExifReadResult

        openFileDialog1.Filter = "写真(*." & Pub_Extension & ")|*." & Pub_Extension
        openFileDialog1.Multiselect = True
        openFileDialog1.Title = "集計する写真の選択"

        If openFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Exactly the limit is allowed; with a product key the limit is Integer.MaxValue, which
        ' FileNames.Length can never exceed.
        If openFileDialog1.FileNames.Length > Pub_FileLimit Then
            MessageBox.Show("Error-Mdi01：一度に集計できる写真は" & Pub_FileLimit & "件までです。", _
                            Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Pub_ExifRead takes its input from these shared variables rather than parameters, so both
        ' must be set before the call.
        Pub_FileList = openFileDialog1.FileNames
        Pub_ExifReadingMode = Mode

        ' Buttons stay disabled and the wait cursor shows for the whole read; both the error and
        ' normal paths restore them.
        Pub_Button_OnOff(False, "ALL")
        Me.Cursor = Cursors.WaitCursor

        Try
            Pub_ExifRead(DsResult, AryError)
            ' Refreshed only after a successful read; on failure the rollback leaves the table
            ' matching the old Pub_DataAllCnt.
            Pub_DataAllCnt = VB_DCount("*", "T_ShootInfo", "")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Pub_Button_OnOff(Pub_DataAllCnt > 0, "")
            MessageBox.Show(ex.Message, Pub_SysName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default
        Pub_Button_OnOff(Pub_DataAllCnt > 0, "")

        FrmResult = New F_ExifReadResult
        FrmResult.Result = DsResult
        FrmResult.Ary_Error = AryError
        FrmResult.ShowDialog(Me)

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
