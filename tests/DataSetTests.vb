Imports System.Runtime.Serialization.Formatters.Binary

Public Class DataSetTests

    ''' <summary>
    ''' One row with PicName, ShootDateTime, FValue and ShutterSpeed set; every other column, Maker
    ''' included, stays null for the null checks.
    ''' </summary>
    Private Function Func_ListView() As D_ListView
        Dim Ds As New D_ListView
        Dim Row As D_ListView.T_ShootInfoRow = Ds.T_ShootInfo.NewT_ShootInfoRow()
        Row.PicName = "a.jpg"
        Row.ShootDateTime = New Date(2012, 5, 3, 14, 20, 0)
        Row.FValue = 28
        Row.ShutterSpeed = 0.008
        Ds.T_ShootInfo.AddT_ShootInfoRow(Row)
        Return Ds
    End Function

    Private Function Func_Conditions() As D_SearchConditions
        Dim Ds As New D_SearchConditions
        ' SEQ 3 and the name at index 2 of Pub_SearchConditionName, which Sub_AssertConditions
        ' expects to be "使用カメラ"; the Nothing arguments leave the later columns null, which it
        ' checks through IsSearchCondition1Prm2Null.
        Ds.SearchConditions.AddSearchConditionsRow(3, Pub_SearchConditionName(2), "disp", "p1", Nothing, Nothing, Nothing, Nothing)
        Return Ds
    End Function

    ''' <summary>
    ''' Checks both a set and a null column, so each round trip must keep values and nulls apart.
    ''' </summary>
    Private Sub Sub_AssertListView(ByVal Ds As D_ListView)
        Dim Row As D_ListView.T_ShootInfoRow = Ds.T_ShootInfo(0)
        Assert.Equal("a.jpg", Row.PicName)
        Assert.Equal(New Date(2012, 5, 3, 14, 20, 0), Row.ShootDateTime)
        Assert.Equal(28, Row.FValue)
        Assert.Equal(0.008, Row.ShutterSpeed)
        Assert.True(Row.IsMakerNull())
        Assert.False(Row.IsPicNameNull())
    End Sub

    Private Sub Sub_AssertConditions(ByVal Ds As D_SearchConditions)
        Dim Row As D_SearchConditions.SearchConditionsRow = Ds.SearchConditions(0)
        Assert.Equal(CShort(3), Row.SEQ)
        Assert.Equal("使用カメラ", Row.SearchConditionName)
        Assert.Equal("p1", Row.SearchCondition1Prm1)
        Assert.True(Row.IsSearchCondition1Prm2Null())
        Assert.False(Row.IsSearchConditionDisp1Null())
    End Sub

    Private Function Func_Xml(Of T As {DataSet, New})(ByVal Ds As T) As T
        Dim Writer As New IO.StringWriter
        ' WriteSchema puts the schema in the same XML, and ReadXml reads it back into a fresh
        ' typed instance created through the New constraint.
        Ds.WriteXml(Writer, XmlWriteMode.WriteSchema)
        Dim Back As New T
        Back.ReadXml(New IO.StringReader(Writer.ToString()))
        Return Back
    End Function

    Private Function Func_Binary(Of T As DataSet)(ByVal Ds As T) As T
        ' RemotingFormat must be set before Serialize for the binary DataSet format to be used;
        ' the stream is rewound to 0 so Deserialize reads from its start.
        Ds.RemotingFormat = SerializationFormat.Binary
        Dim Stream As New IO.MemoryStream
        Dim Formatter As New BinaryFormatter
        Formatter.Serialize(Stream, Ds)
        Stream.Position = 0
        Return CType(Formatter.Deserialize(Stream), T)
    End Function

    <Fact>
    Public Sub ListView_CloneXmlBinary()
        Dim Ds As D_ListView = Func_ListView()
        ' Clone copies only the schema, so the row checked afterwards arrives through Merge.
        Dim Cln As D_ListView = CType(Ds.Clone(), D_ListView)
        Cln.Merge(Ds)
        Sub_AssertListView(Cln)
        Sub_AssertListView(Func_Xml(Ds))
        Sub_AssertListView(Func_Binary(Ds))
    End Sub

    <Fact>
    Public Sub SearchConditions_CloneXmlBinary()
        Dim Ds As D_SearchConditions = Func_Conditions()
        Dim Cln As D_SearchConditions = CType(Ds.Clone(), D_SearchConditions)
        Cln.Merge(Ds)
        Sub_AssertConditions(Cln)
        Sub_AssertConditions(Func_Xml(Ds))
        Sub_AssertConditions(Func_Binary(Ds))
    End Sub

    ' A null column reads as null; its typed getter throws.
    <Fact>
    Public Sub NullColumn_GetterThrows()
        Dim Row As D_ListView.T_ShootInfoRow = Func_ListView().T_ShootInfo(0)
        Assert.Throws(Of StrongTypingException)(Function() Row.Maker)
        ' SetPicNameNull turns a column that held "a.jpg" into null, which IsPicNameNull then
        ' reports.
        Row.SetPicNameNull()
        Assert.True(Row.IsPicNameNull())
    End Sub

End Class
