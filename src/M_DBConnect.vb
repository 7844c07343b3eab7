Imports JRO
Imports System.Data.OleDb

Module M_DBConnect

    Sub Func_DBConnect(ByVal St_Path As String)

        Try
            ' Replaces the shared Pub_con that every helper in Mod_DBAccessUtil queries through;
            ' any failure to open is rethrown as the Con01 error with the provider's message
            ' appended.
            Pub_con = New OleDbConnection
            Pub_con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                                       & St_Path
            Pub_con.Open()
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-Con01：集計データに接続できません。" + vbCrLf _
                                                  & Exp.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Compacts BaseFile into OptimizeFile through JRO, then swaps the compacted copy into
    ''' BaseFile's path so callers keep using one file name; the compaction fails if OptimizeFile
    ''' already exists.
    ''' </summary>
    Sub Func_OptimizeMDB(ByVal BaseFile As String, ByVal OptimizeFile As String)
        Dim JetEng As New JRO.JetEngine
        Try
            Dim Source As String
            Dim Dest As String

            Source = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BaseFile
            Dest = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OptimizeFile

            JetEng.CompactDatabase(Source, Dest)

            ' Delete must come first because File.Move does not overwrite; if Move then fails, the
            ' data exists only under OptimizeFile.
            IO.File.Delete(BaseFile)
            IO.File.Move(OptimizeFile, BaseFile)
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-Con02：集計データの最適化に失敗しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

        JetEng = Nothing
    End Sub


    Sub Func_DBDisConnect()

        Try
            Pub_con.Dispose()
            Pub_con.Close()
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-Con03：集計データのクローズに失敗しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

    End Sub

End Module
