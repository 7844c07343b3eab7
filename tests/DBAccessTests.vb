''' <summary>
''' Tests the VB_D* aggregate and lookup helpers and VB_Nz against T_ShootInfo in a fresh data file.
''' Each test gets its own instance, so the constructor makes a new file and connects and Dispose
''' disconnects, leaving no rows or open connection between tests.
''' </summary>
Public Class DBAccessTests
    Implements IDisposable

    Public Sub New()
        Sub_NewDataFile()
        Func_DBConnect(Func_DataFile())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Func_DBDisConnect()
    End Sub

    ''' <summary>
    ''' Only PicName, ISO and ShutterSpeed are set; DBNull can be passed for ISO or ShutterSpeed to
    ''' store a null.
    ''' </summary>
    Private Sub Sub_Insert(ByVal PicName As String, ByVal ISO As Object, ByVal ShutterSpeed As Object)
        Dim Cmd As New OleDb.OleDbCommand("INSERT INTO T_ShootInfo (PicName, ISO, ShutterSpeed) VALUES (?, ?, ?)", Pub_con)
        Cmd.Parameters.AddWithValue("@PicName", PicName)
        Cmd.Parameters.AddWithValue("@ISO", ISO)
        Cmd.Parameters.AddWithValue("@ShutterSpeed", ShutterSpeed)
        Cmd.ExecuteNonQuery()
    End Sub

    <Fact>
    Public Sub Aggregates_OverRows_AndWhere()
        Sub_Insert("a.jpg", 100, 0.5)
        Sub_Insert("b.jpg", 400, 0.004)
        Sub_Insert("c.jpg", 1600, 2.0)

        ' Worked numbers for the three rows: ISO sum 100+400+1600=2100, below 1000 it is
        ' 100+400=500; of b and c, the rows with ISO over 100, the smallest PicName is "b.jpg".
        Assert.Equal(3L, VB_DCount("*", "T_ShootInfo", ""))
        Assert.Equal(2L, VB_DCount("*", "T_ShootInfo", "ISO >= 400"))
        Assert.Equal(1600L, VB_DMax("ISO", "T_ShootInfo", ""))
        Assert.Equal(400L, VB_DMax("ISO", "T_ShootInfo", "ISO < 1000"))
        Assert.Equal(2.0, VB_DMaxD("ShutterSpeed", "T_ShootInfo", ""))
        Assert.Equal("c.jpg", VB_DMaxSt("PicName", "T_ShootInfo", ""))
        Assert.Equal(100L, VB_DMin("ISO", "T_ShootInfo", ""))
        Assert.Equal(0.004, VB_DMinD("ShutterSpeed", "T_ShootInfo", ""))
        Assert.Equal("b.jpg", VB_DMinSt("PicName", "T_ShootInfo", "ISO > 100"))
        Assert.Equal(2100, VB_DSum("ISO", "T_ShootInfo", ""))
        Assert.Equal(500, VB_DSum("ISO", "T_ShootInfo", "ISO < 1000"))
    End Sub

    <Fact>
    Public Sub Aggregates_OverNoRows_GiveZeroOrBlank()
        ' With an empty table the numeric helpers return 0 and the string helpers "", not DBNull.
        Assert.Equal(0L, VB_DCount("*", "T_ShootInfo", ""))
        Assert.Equal(0L, VB_DMax("ISO", "T_ShootInfo", ""))
        Assert.Equal(0.0, VB_DMaxD("ShutterSpeed", "T_ShootInfo", ""))
        Assert.Equal("", VB_DMaxSt("PicName", "T_ShootInfo", ""))
        Assert.Equal(0L, VB_DMin("ISO", "T_ShootInfo", ""))
        Assert.Equal(0.0, VB_DMinD("ShutterSpeed", "T_ShootInfo", ""))
        Assert.Equal("", VB_DMinSt("PicName", "T_ShootInfo", ""))
        Assert.Equal(0, VB_DSum("ISO", "T_ShootInfo", ""))
    End Sub

    <Fact>
    Public Sub Lookup_ValueAndNull()
        Sub_Insert("a.jpg", 200, DBNull.Value)
        Sub_Insert("b.jpg", DBNull.Value, 0.25)

        ' A null ISO reads back as "" through VB_DLookup, and a null ShutterSpeed as 0.0 through
        ' VB_DLookupD; the integer 200 reads as text "200".
        Assert.Equal("200", VB_DLookup("ISO", "T_ShootInfo", "PicName = 'a.jpg'"))
        Assert.Equal("", VB_DLookup("ISO", "T_ShootInfo", "PicName = 'b.jpg'"))
        Assert.Equal(0.25, VB_DLookupD("ShutterSpeed", "T_ShootInfo", "PicName = 'b.jpg'"))
        Assert.Equal(0.0, VB_DLookupD("ShutterSpeed", "T_ShootInfo", "PicName = 'a.jpg'"))
    End Sub

    ' A lookup that finds no row, or a value that is no number, fails with its error and closes
    ' its reader, so the table can still be dropped on the same connection.
    <Fact>
    Public Sub Lookups_Failing_ErrorAndReaderClosed()
        Sub_Insert("a.jpg", 200, 0.5)
        ' Each key is the message prefix its ApplicationException must start with; every call
        ' either finds no row or reads the text column PicName where a number is expected.
        Dim Cases As New Dictionary(Of String, Func(Of Object)) From {
            {"Error-DlpSys00：", Function() VB_DLookup("ISO", "T_ShootInfo", "PicName = 'x.jpg'")},
            {"Error-DlpSys01：", Function() VB_DLookupD("PicName", "T_ShootInfo", "")},
            {"Error-DmxSys00：", Function() VB_DMax("PicName", "T_ShootInfo", "")},
            {"Error-DmxSys01：", Function() VB_DMaxD("PicName", "T_ShootInfo", "")},
            {"Error-DmnSys00：", Function() VB_DMin("PicName", "T_ShootInfo", "")},
            {"Error-DmnSys01：", Function() VB_DMinD("PicName", "T_ShootInfo", "")}}
        For Each Item As KeyValuePair(Of String, Func(Of Object)) In Cases
            Assert.StartsWith(Item.Key, Assert.Throws(Of ApplicationException)(Item.Value).Message)
        Next
        Dim Cmd As New OleDb.OleDbCommand("DROP TABLE T_ShootInfo", Pub_con)
        Cmd.ExecuteNonQuery()
    End Sub

    <Fact>
    Public Sub DCount_NoSuchTable_ErrorDctSys00()
        ' A missing table surfaces as an ApplicationException with the DctSys00 prefix.
        Dim Ex As ApplicationException = Assert.Throws(Of ApplicationException)(Function() VB_DCount("*", "T_None", ""))
        Assert.StartsWith("Error-DctSys00：", Ex.Message)
    End Sub

    <Fact>
    Public Sub Nz_NullBlankAndValue()
        ' Null, Nothing and whitespace-only all give "", while other text passes through as is.
        Assert.Equal("", VB_Nz(DBNull.Value))
        Assert.Equal("", VB_Nz(Nothing))
        Assert.Equal("", VB_Nz("   "))
        Assert.Equal("F2.8", VB_Nz("F2.8"))
    End Sub

End Class
