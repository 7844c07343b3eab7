Imports System.Data.OleDb
''' <summary>
''' Each helper runs one SQL statement on Pub_con and returns the first column of the first row,
''' turning DBNull into 0, 0.0 or an empty string. Column, table and WHERE text are pasted into the
''' SQL as given, so they must already be valid Jet SQL with any literals quoted by the caller.
''' </summary>
Module Mod_DBAccessUtil
    ''' <summary>
    ''' Counts the non-null values of ColName (or rows, for *) matching WhereStr. Pass an empty
    ''' string, not Nothing, for no filter, because WhereStr.Length is read outside the Try.
    ''' </summary>
    Public Function VB_DCount(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As Long

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT count(" & ColName & ") AS D_CNT FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            ' An aggregate query returns exactly one row, so the result of Read isn't checked.
            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DCount = 0
            Else
                VB_DCount = CType(DBReader.GetValue(0), Long)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DctSys00：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

        ' Reached only when the query succeeded.
        DBReader.Close()
        DBCmd.Dispose()

    End Function


    ''' <summary>
    ''' Same count as VB_DCount, but it runs on a command the caller supplies, so it shares that
    ''' command's connection and any transaction set on it. CommandText is overwritten, and the
    ''' command is left undisposed for the caller to reuse.
    ''' </summary>
    Public Function VB_DCountTrn(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String, ByVal DBCmd As OleDbCommand) As Long

        Dim StSQL As String
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT count(" & ColName & ") AS D_CNT FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd.CommandText = StSQL
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DCountTrn = 0
            Else
                VB_DCountTrn = CType(DBReader.GetValue(0), Long)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DctSys00：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

        ' Only the reader is closed; this is required because another command on the same
        ' connection can't run while this reader is open.
        DBReader.Close()

    End Function


    ''' <summary>
    ''' Returns the first column of the first matching row as text, or an empty string when that
    ''' value is DBNull; if several rows match, only the first one the provider returns is used.
    ''' </summary>
    Public Function VB_DLookup(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As String

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT " & ColName & " FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            ' When no row matches, Read returns False and GetValue throws, which surfaces as the
            ' DlpSys00 error rather than an empty result.
            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DLookup = ""
            Else
                ' The value is converted to String implicitly, so numbers and dates come back in
                ' their default text form.
                VB_DLookup = DBReader.GetValue(0)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DlpSys00：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        Finally
            ' The reader is closed and the command disposed whether or not the lookup failed.
            If Not DBReader Is Nothing Then
                DBReader.Close()
            End If
            DBCmd.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Numeric version of VB_DLookup: DBNull becomes 0.0, and a value that can't convert to Double
    ''' makes CType throw, reported as DlpSys01.
    ''' </summary>
    Public Function VB_DLookupD(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As Double

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader

        StSQL = "SELECT " & ColName & " FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DLookupD = 0.00
            Else
                VB_DLookupD = CType(DBReader.GetValue(0), Double)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DlpSys01：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        Finally
            If Not DBReader Is Nothing Then
                DBReader.Close()
            End If
            DBCmd.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Maximum of ColName as a Long. When nothing matches, Max returns NULL and the result is 0,
    ''' which can't be told apart from a real maximum of 0.
    ''' </summary>
    Public Function VB_DMax(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As Long

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT Max(" & ColName & ") AS MAXVal FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DMax = 0
            Else
                ' CType to Long rounds a fractional maximum to the nearest integer with halves
                ' going to even, so 2.5 becomes 2; VB_DMaxD keeps the fraction.
                VB_DMax = CType(DBReader.GetValue(0), Long)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DmxSys00：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        Finally
            If Not DBReader Is Nothing Then
                DBReader.Close()
            End If
            DBCmd.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Same as VB_DMax but keeps the value as a Double.
    ''' </summary>
    Public Function VB_DMaxD(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As Double

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT Max(" & ColName & ") AS MAXVal FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DMaxD = 0.00
            Else
                VB_DMaxD = CType(DBReader.GetValue(0), Double)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DmxSys01：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        Finally
            If Not DBReader Is Nothing Then
                DBReader.Close()
            End If
            DBCmd.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Maximum as text: on strings Max follows the database's sort order, and an empty match set
    ''' gives an empty string.
    ''' </summary>
    Public Function VB_DMaxSt(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As String

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT Max(" & ColName & ") AS MAXVal FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DMaxSt = ""
            Else
                VB_DMaxSt = DBReader.GetValue(0)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DmxSys02：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

        DBReader.Close()
        DBCmd.Dispose()

    End Function


    ''' <summary>
    ''' Minimum as a Long, with the same NULL-to-0 and rounding rules as VB_DMax; the MAXVal alias
    ''' has no effect because the value is read by position.
    ''' </summary>
    Public Function VB_DMin(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As Long

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT Min(" & ColName & ") AS MAXVal FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DMin = 0
            Else
                VB_DMin = CType(DBReader.GetValue(0), Long)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DmnSys00：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        Finally
            If Not DBReader Is Nothing Then
                DBReader.Close()
            End If
            DBCmd.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Double version of VB_DMin.
    ''' </summary>
    Public Function VB_DMinD(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As Double

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT Min(" & ColName & ") AS MAXVal FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DMinD = 0.00
            Else
                VB_DMinD = CType(DBReader.GetValue(0), Double)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DmnSys01：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        Finally
            If Not DBReader Is Nothing Then
                DBReader.Close()
            End If
            DBCmd.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Text minimum; an empty match set gives an empty string.
    ''' </summary>
    Public Function VB_DMinSt(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As String

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT Min(" & ColName & ") AS MAXVal FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DMinSt = ""
            Else
                VB_DMinSt = DBReader.GetValue(0)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DmnSys02：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

        DBReader.Close()
        DBCmd.Dispose()

    End Function


    ''' <summary>
    ''' Sum of ColName as an Integer; no matching rows, or only nulls, give 0.
    ''' </summary>
    Public Function VB_DSum(ByVal ColName As String, ByVal TableName As String, ByVal WhereStr As String) As Integer

        Dim StSQL As String
        Dim DBCmd As OleDbCommand
        Dim DBReader As OleDbDataReader
        StSQL = "SELECT Sum(" & ColName & ") AS SumVal FROM " & TableName
        If Not WhereStr.Length <= 0 Then
            StSQL = StSQL & " WHERE " & WhereStr
        End If

        Try
            DBCmd = New OleDbCommand(StSQL, Pub_con)
            DBReader = DBCmd.ExecuteReader()

            DBReader.Read()

            If IsDBNull(DBReader.GetValue(0)) Then
                VB_DSum = 0
            Else
                ' CType to Integer rounds a fractional total half to even, and it throws, reported
                ' as DsmSys01, when the total is outside the Integer range.
                VB_DSum = CType(DBReader.GetValue(0), Integer)
            End If
        Catch Exp As Exception
            Throw New System.ApplicationException("Error-DsmSys01：システムエラーが発生しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

        DBReader.Close()
        DBCmd.Dispose()

    End Function


    ''' <summary>
    ''' Turns a field value into text: DBNull, Nothing and whitespace-only values all become an
    ''' empty string.
    ''' </summary>
    Public Function VB_Nz(ByVal Value As Object) As String

        ' Or evaluates both tests, which does no harm here because neither call throws.
        If IsDBNull(Value) Or IsNothing(Value) Then
            VB_Nz = ""
        ElseIf Trim(Value).Length = 0 Then
            VB_Nz = ""
        Else
            VB_Nz = Value
        End If

    End Function

End Module
