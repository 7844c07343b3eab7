Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers of the tests: a new data file from the schema, and answers to modal dialogs.
''' </summary>
Friend Module TestUtil

    Friend Function Func_DataFile() As String
        Return IO.Path.Combine(My.Application.Info.DirectoryPath, Pub_DefaultDataFileName)
    End Function

    ' A new data file with no rows, made from src/exifsum.sql, beside the program.
    Friend Sub Sub_NewDataFile()
        IO.File.Delete(Func_DataFile())
        Sub_Sql(IO.File.ReadAllText(IO.Path.Combine(My.Application.Info.DirectoryPath, "exifsum.sql")))
    End Sub

    ' Runs SQL on the data file, outside the program's connection.
    Friend Function Func_Sql(ByVal Sql As String) As Object
        Using Con As New SqliteConnection("Data Source=" & Func_DataFile())
            Con.Open()
            Using Cmd As New SqliteCommand(Sql, Con)
                Return Cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Friend Sub Sub_Sql(ByVal Sql As String)
        Func_Sql(Sql)
    End Sub

    Friend Iterator Function Func_Controls(Of T As Control)(ByVal Parent As Control) As IEnumerable(Of T)
        For Each C As Control In Parent.Controls
            If TypeOf C Is T Then Yield CType(C, T)
            For Each Child As T In Func_Controls(Of T)(C)
                Yield Child
            Next
        Next
    End Function

End Module

''' <summary>
''' Answers the modal dialogs that the code under test opens, in order: each answer is the text
''' of the button to press, and for a file dialog or an input box "|" and the text to type first;
''' or an action on the next modal form of the program's own.
''' Messages holds the text of each message box answered.
''' </summary>
Friend Class DialogAnswer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Object)
    Private WithEvents Tmr As New Timer With {.Interval = 200}

    Public Sub New(ParamArray Answers As Object())
        For Each Answer As Object In Answers
            Me.Answers.Enqueue(If(TypeOf Answer Is String, CStr(Answer).Split("|"c), Answer))
        Next
        Tmr.Start()
    End Sub

    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
        If Answers.Count = 0 Then Return
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not F.Modal Then Continue For
            If TypeOf Answers.Peek() Is Action(Of Form) Then
                If F.GetType().Assembly IsNot GetType(F_MDI).Assembly Then Continue For
                CType(Answers.Dequeue(), Action(Of Form))(F)
                Return
            End If
            Dim Answer As String() = CType(Answers.Peek(), String())
            Dim Btn As Button = Func_Controls(Of Button)(F).FirstOrDefault(Function(B) B.Text = Answer(0))
            If Btn Is Nothing Then Continue For
            Dim Text As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If Text IsNot Nothing Then Messages.Add(CStr(Text.GetValue(F)))
            If Answer.Length > 1 Then
                Dim Boxes As List(Of ComboBox) = Func_Controls(Of ComboBox)(F).Where(Function(C) C.GetType() Is GetType(ComboBox)).ToList()
                If Boxes.Count > 1 Then
                    Boxes(1).Text = Answer(1)
                Else
                    Func_Controls(Of TextBox)(F).First().Text = Answer(1)
                End If
            End If
            Answers.Dequeue()
            Btn.PerformClick()
            Return
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tmr.Dispose()
    End Sub

End Class
