' Shows how many selected files ended normally, ended in error, or were removed as duplicates, and
' saves any of these lists as a text report. The caller hands over a DataSet (tables "Commit",
' "Overlap1", "Overlap2") and an error list through the write-only properties before the form
' loads. Load reads both once to fill the count labels and to enable only the buttons whose list
' has entries. Each toolbar button calls Sub_DataStore with a mode from 1 to 5, which asks for a
' file name and writes a header plus the chosen list, or all lists, to that file.
Option Strict On
Option Explicit On

Imports System.IO


Public Class F_ExifReadResult

    ''' <summary>
    ''' These counts are computed in Load and are used only to set the labels and the button states.
    ''' </summary>
    Private CommitCNT As Integer
    Private ErrorCNT As Integer
    Private OverlapCNT As Integer

    ''' <summary>
    ''' Load and Sub_DataStore read tables from this by name and take column 0 of each row as one
    ''' line of text.
    ''' </summary>
    Private _DsResult As DataSet
    ''' <summary>
    ''' Must be set before the form loads, because Load reads tables from it without checking the
    ''' DataSet itself; an unset value ends in the ErsSys01 message.
    ''' </summary>
    Public WriteOnly Property Result() As DataSet
        Set(ByVal Value As DataSet)
            _DsResult = Value
        End Set
    End Property

    ''' <summary>
    ''' Each entry is written through ToString, one per line.
    ''' </summary>
    Private _AryError As ArrayList
    ''' <summary>
    ''' Must also be set before Load, because Load reads its Count directly.
    ''' </summary>
    Public WriteOnly Property Ary_Error() As ArrayList
        Set(ByVal Value As ArrayList)
            _AryError = Value
        End Set
    End Property

    Private Sub Ts_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ts_Close.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Disposes the form once it closes, so this instance cannot be shown again.
    ''' </summary>
    Private Sub F_ExifReadResult_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    '******************************************************************
    '
    ' 機能  ：ExifReadResultのサブルーチン
    '
    '******************************************************************
    Private Sub F_ExifReadResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reset so that a missing table leaves its count at zero instead of a stale value.
        CommitCNT = 0
        ErrorCNT = 0
        OverlapCNT = 0

        ' Any failure here, including an unset Result or Ary_Error, skips the remaining label and
        ' button updates and shows the ErsSys01 message.
        Try

            ' The length of Pub_FileList is shown as the total, with the 件 suffix used on every
            ' count label.
            lbl_FileListCNT.Text = CStr(Pub_FileList.Length) & "件"

            ' A table may be absent from the DataSet; looking it up by name then yields Nothing
            ' and the count stays 0.
            If IsNothing(_DsResult.Tables("Commit")) = False Then
                CommitCNT = _DsResult.Tables("Commit").Rows.Count
            End If

            ' The commit button is enabled only when the table has at least one row, which is what
            ' lets Sub_DataStore mode 2 read the Commit table without a Nothing check.
            If CommitCNT = 0 Then
                Ts_Commit.Enabled = False
            Else
                Ts_Commit.Enabled = True
            End If

            lbl_CommitCNT.Text = CStr(CommitCNT) & "件"

            ErrorCNT = _AryError.Count

            If ErrorCNT = 0 Then
                Ts_Error.Enabled = False
            Else
                Ts_Error.Enabled = True
            End If

            lbl_ErrorCNT.Text = CStr(ErrorCNT) & "件"

            ' The two overlap tables are summed into one count: 3 rows in Overlap1 and 2 in
            ' Overlap2 show "5件" and enable the overlap button; if both are missing or empty, the
            ' button is disabled.
            If IsNothing(_DsResult.Tables("Overlap1")) = False Then
                OverlapCNT = _DsResult.Tables("Overlap1").Rows.Count
            End If

            If IsNothing(_DsResult.Tables("Overlap2")) = False Then
                OverlapCNT = OverlapCNT + _DsResult.Tables("Overlap2").Rows.Count
            End If

            If OverlapCNT = 0 Then
                Ts_Overlap.Enabled = False
            Else
                Ts_Overlap.Enabled = True
            End If

            lbl_OverlapCNT.Text = CStr(OverlapCNT) & "件"


        Catch ex As Exception

            MessageBox.Show("Error-ErsSys01：システムエラーが発生しました。" & vbCrLf & ex.Message, _
                            Pub_SysName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Load does not change the enabled state of this button or of the all-in-one button.
    ''' </summary>
    Private Sub Ts_FileList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ts_FileList.Click

        Sub_DataStore(1)

    End Sub

    Private Sub Ts_Commit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ts_Commit.Click

        Sub_DataStore(2)

    End Sub

    Private Sub Ts_Error_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ts_Error.Click

        Sub_DataStore(3)

    End Sub

    Private Sub Ts_Overlap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ts_Overlap.Click

        Sub_DataStore(4)

    End Sub

    Private Sub Ts_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ts_All.Click

        Sub_DataStore(5)

    End Sub

    ''' <summary>
    ''' Writes a Shift-JIS text report for one mode: 1 selected files, 2 normal ends (Commit), 3
    ''' errors, 4 duplicates (Overlap1 then Overlap2), 5 all four sections in that order.
    ''' </summary>
    Private Sub Sub_DataStore(ByVal Mode As Integer)

        Dim saveFileDialog1 As New SaveFileDialog()
        Dim ctr As Integer
        Dim chk_Overlap As Boolean

        Dim StrOutPutStream As StreamWriter = Nothing

        Dim StrMode As String

        ' StrMode only names the report in the dialog title and the success message; an unknown
        ' mode leaves it empty, and the report then holds just the two header lines.
        Select Case Mode
            Case 1
                StrMode = "選択したファイル"
            Case 2
                StrMode = "正常終了したファイル"
            Case 3
                StrMode = "エラー終了したファイル"
            Case 4
                StrMode = "重複削除されたファイル"
            Case 5
                StrMode = "まとめて保存"
            Case Else
                StrMode = ""
        End Select


        'ファイルを開く時のフィルタを設定する
        saveFileDialog1.Filter = "集計結果レポート(*.txt)|*.txt"

        ' "txt"を初期に設定
        saveFileDialog1.AddExtension = True

        'タイトル設定
        saveFileDialog1.Title = "集計結果レポートの保存（" & StrMode & "）"

        'デフォルトでOSじゃない
        saveFileDialog1.FileName = ""

        ' Cancelling writes nothing and leaves the cursor unchanged.
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            'ファイルが指定された場合

            '「ファイル名」に選択されたファイル名が設定される

            Me.Cursor = Cursors.WaitCursor

            Try

                ' Append is False, so an existing file with the chosen name is overwritten rather
                ' than extended.
                StrOutPutStream = New StreamWriter(saveFileDialog1.FileName, _
                                                   False, _
                                                   System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' Every report starts with two header lines, "name:version" and the current date
                ' and time.
                StrOutPutStream.WriteLine(Pub_SysName & ":" & Pub_Version)

                StrOutPutStream.WriteLine(Now)

                Select Case Mode

                    Case 1
                        Const TMP = "選択したファイル"

                        StrOutPutStream.WriteLine(TMP)

                        For ctr = 0 To Pub_FileList.Length - 1
                            StrOutPutStream.WriteLine(Pub_FileList(ctr).ToString)
                        Next

                    Case 2
                        Const TMP = "正常終了したファイル"

                        StrOutPutStream.WriteLine(TMP)

                        ' Reads Commit without a Nothing check; through the button, this is
                        ' reachable only when Load found rows in it.
                        For ctr = 0 To _DsResult.Tables("Commit").Rows.Count - 1
                            StrOutPutStream.WriteLine(_DsResult.Tables("Commit").Rows(ctr).Item(0).ToString)
                        Next

                    Case 3
                        Const TMP = "エラー終了したファイル"

                        StrOutPutStream.WriteLine(TMP)

                        For ctr = 0 To _AryError.Count() - 1
                            StrOutPutStream.WriteLine(_AryError(ctr).ToString)
                        Next

                    Case 4
                        Const TMP = "重複削除されたファイル"

                        StrOutPutStream.WriteLine(TMP)


                        ' Each overlap table is optional, and both are written under the one
                        ' heading.
                        If IsNothing(_DsResult.Tables("Overlap1")) = False Then

                            For ctr = 0 To _DsResult.Tables("Overlap1").Rows.Count - 1
                                StrOutPutStream.WriteLine(_DsResult.Tables("Overlap1").Rows(ctr).Item(0).ToString)
                            Next

                        End If

                        If IsNothing(_DsResult.Tables("Overlap2")) = False Then

                            For ctr = 0 To _DsResult.Tables("Overlap2").Rows.Count - 1
                                StrOutPutStream.WriteLine(_DsResult.Tables("Overlap2").Rows(ctr).Item(0).ToString)
                            Next

                        End If

                    Case 5

                        Const TMP1 = "選択したファイル"
                        Const TMP2 = "正常終了したファイル"
                        Const TMP3 = "エラー終了したファイル"
                        Const TMP4 = "重複削除されたファイル"

                        StrOutPutStream.WriteLine(TMP1)

                        For ctr = 0 To Pub_FileList.Length - 1
                            StrOutPutStream.WriteLine(Pub_FileList(ctr).ToString)
                        Next

                        ' Blank lines separate the four sections; a section with no entries is
                        ' written as its heading followed by "はありませんでした。".
                        StrOutPutStream.WriteLine("")

                        If IsNothing(_DsResult.Tables("Commit")) = False AndAlso _DsResult.Tables("Commit").Rows.Count > 0 Then
                            StrOutPutStream.WriteLine(TMP2)

                            For ctr = 0 To _DsResult.Tables("Commit").Rows.Count - 1
                                StrOutPutStream.WriteLine(_DsResult.Tables("Commit").Rows(ctr).Item(0).ToString)
                            Next

                        Else
                            StrOutPutStream.WriteLine(TMP2 & "はありませんでした。")

                        End If

                        StrOutPutStream.WriteLine("")

                        If _AryError.Count > 0 Then
                            StrOutPutStream.WriteLine(TMP3)

                            For ctr = 0 To _AryError.Count - 1
                                StrOutPutStream.WriteLine(_AryError(ctr).ToString)
                            Next

                        Else
                            StrOutPutStream.WriteLine(TMP3 & "はありませんでした。")

                        End If

                        StrOutPutStream.WriteLine("")

                        ' chk_Overlap records whether the shared duplicate heading has already
                        ' been written, so that Overlap2 does not repeat it. It starts False, and
                        ' an Overlap1 with zero rows also leaves it False.
                        If IsNothing(_DsResult.Tables("Overlap1")) = False Then
                            If _DsResult.Tables("Overlap1").Rows.Count > 0 Then

                                StrOutPutStream.WriteLine(TMP4)

                                For ctr = 0 To _DsResult.Tables("Overlap1").Rows.Count - 1
                                    StrOutPutStream.WriteLine(_DsResult.Tables("Overlap1").Rows(ctr).Item(0).ToString)
                                Next

                                chk_Overlap = True

                            End If

                        Else
                            chk_Overlap = False
                        End If

                        ' Trace: Overlap1 with 2 rows and Overlap2 with 0 rows gives one heading
                        ' and 2 lines, and no "none" line because chk_Overlap is True. Both tables
                        ' missing or empty gives only the "none" line.
                        If IsNothing(_DsResult.Tables("Overlap2")) = False Then
                            If _DsResult.Tables("Overlap2").Rows.Count > 0 Then

                                If chk_Overlap = False Then
                                    StrOutPutStream.WriteLine(TMP4)
                                End If

                                For ctr = 0 To _DsResult.Tables("Overlap2").Rows.Count - 1
                                    StrOutPutStream.WriteLine(_DsResult.Tables("Overlap2").Rows(ctr).Item(0).ToString)
                                Next

                            Else
                                If chk_Overlap = False Then
                                    StrOutPutStream.WriteLine(TMP4 & "はありませんでした。")
                                End If

                            End If

                        Else
                            If chk_Overlap = False Then
                                StrOutPutStream.WriteLine(TMP4 & "はありませんでした。")
                            End If

                        End If

                End Select

                ' Closing flushes the buffered text to the file before the success message, so the
                ' message appears only after the write has finished.
                StrOutPutStream.Close()

                Me.Cursor = Cursors.Default

                MessageBox.Show("集計結果レポート（" & StrMode & "）を保存しました。", _
                          Pub_SysName, _
                          MessageBoxButtons.OK, _
                          MessageBoxIcon.Information)

            Catch ex As System.IO.IOException

                ' IOException is caught ahead of the general handler, so file errors get the Ers03
                ' message. Both handlers close a stream that was opened and restore the cursor set
                ' before the Try.
                If Not StrOutPutStream Is Nothing Then
                    StrOutPutStream.Close()
                End If

                Me.Cursor = Cursors.Default

                MessageBox.Show("Error-Ers03：集計結果レポートの保存に失敗しました。" & vbCrLf & ex.Message, _
                    Pub_SysName, _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)

            Catch ex As Exception

                ' Any other failure, such as a missing table, lands here with ErsSys02; the partly
                ' written file is closed and left in place.
                If Not StrOutPutStream Is Nothing Then
                    StrOutPutStream.Close()
                End If

                Me.Cursor = Cursors.Default

                MessageBox.Show("Error-ErsSys02：システムエラーが発生しました。" & vbCrLf & ex.Message, _
                    Pub_SysName, _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
            End Try

        End If

    End Sub

End Class
