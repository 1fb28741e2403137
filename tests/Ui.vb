Imports System.IO
Imports System.Reflection
Imports RenraVo.ModConVar

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh template database where activation puts it, answers for the
''' dialogs a screen opens, and a look into the database through the program's own OleDb.
''' </summary>
Public Module Ui
    ''' <summary>A new working folder holding the template database that activation writes out.</summary>
    Public Sub NewDatabase()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "renravo-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        File.WriteAllBytes(DatabasePath, Global.RenraVo.My.Resources.welmemexData)
    End Sub

    ''' <summary>
    ''' Runs a test on a thread of its own, so that it has its own message queue and its own
    ''' default instances of the forms (My.Forms), over a fresh template database.
    ''' </summary>
    Public Sub Run(test As Action)
        NewDatabase()
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    test()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs action; each message box or dialog it opens is answered with answer (and input
    ''' boxes with input). Returns the texts the message boxes showed.
    ''' </summary>
    Public Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK, Optional input As String = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Modal AndAlso f.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.DialogResult = answer
                    ElseIf f.Modal AndAlso input IsNot Nothing AndAlso f.GetType().Name = "InputForm" Then
                        f.Controls.OfType(Of TextBox)().First().Text = input
                        f.DialogResult = DialogResult.OK
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function

    ''' <summary>Rows of a query, run the way the program runs it (ConnDB and its OleDbCommand).</summary>
    Public Function Query(sql As String) As List(Of Object())
        Dim rows As New List(Of Object())
        ConnDB()
        Try
            Dim reader As Object = NewCommand(sql).ExecuteReader()
            While reader.Read()
                Dim row(reader.FieldCount - 1) As Object
                For i As Integer = 0 To row.Length - 1
                    row(i) = reader(i)
                Next
                rows.Add(row)
            End While
            reader.Close()
        Finally
            conn.Close()
        End Try
        Return rows
    End Function

    ''' <summary>Runs a statement the way the program does and returns the rows it changed.</summary>
    Public Function Execute(sql As String) As Integer
        ConnDB()
        Try
            Return NewCommand(sql).ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
    End Function

    ' The program's own OleDbCommand, whose name System.Data's also bears.
    Private Function NewCommand(sql As String) As Object
        Return Activator.CreateInstance(GetType(ModConVar).Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, conn)
    End Function
End Module
