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
        ' Mono's file dialogs start from what the last one remembered; each test starts afresh.
        File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".mono", "mwf_config"))
        File.WriteAllBytes(DatabasePath, Global.RenraVo.My.Resources.welmemexData)
    End Sub

    ' One thread runs the screens of every test: Mono's X11 driver is bound to the first thread
    ' that shows a form, and dialogs stop appearing once that thread has ended.
    Private ReadOnly screens As New Concurrent.BlockingCollection(Of Action)
    Private screenThread As Threading.Thread

    ''' <summary>
    ''' Runs a test on the screens' thread and closes the forms it left open, so that the next test
    ''' gets new default instances (My.Forms).
    ''' </summary>
    Public Sub Run(test As Action)
        If screenThread Is Nothing Then
            screenThread = New Threading.Thread(Sub()
                                                    ' What the program runs while idle, as it does from its start.
                                                    Global.RenraVo.MonoWinForms.Install()
                                                    For Each work As Action In screens.GetConsumingEnumerable()
                                                        work()
                                                    Next
                                                End Sub)
            screenThread.SetApartmentState(Threading.ApartmentState.STA)
            screenThread.IsBackground = True
            screenThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim finished As New Threading.ManualResetEventSlim()
        screens.Add(Sub()
                        Try
                            test()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                f.Dispose()
                            Next
                            finished.Set()
                        End Try
                    End Sub)
        If Not finished.Wait(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("the screen did not finish; a dialog may be left open")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs action; each dialog it opens is answered: a message box with answer (its text is
    ''' returned), an input box with input, a file dialog with file ("" cancels it), another dialog with its OK
    ''' button, and a screen of the program shown as a dialog by screen.
    ''' </summary>
    Public Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK, Optional input As String = Nothing, Optional file As String = Nothing, Optional screen As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' The moment of idle a person leaves before acting, which Mono gives only when no X events wait.
                GetType(Application).GetMethod("RaiseIdle", BindingFlags.Public Or BindingFlags.Static).Invoke(Nothing, {EventArgs.Empty})
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Modal OrElse answered.Contains(f) Then Continue For
                    Dim controls = AllControls(f)
                    If f.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.DialogResult = answer
                    ElseIf input IsNot Nothing AndAlso f.GetType() Is GetType(Form) AndAlso controls.OfType(Of TextBox)().Any() Then
                        ' An input box, which Visual Basic's runtime builds from a plain Form.
                        answered.Add(f)
                        controls.OfType(Of TextBox)().First().Text = input
                        Dim ok As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")
                        If ok Is Nothing Then f.DialogResult = DialogResult.OK Else ok.PerformClick()
                    ElseIf file IsNot Nothing AndAlso controls.OfType(Of ComboBox)().Any() Then
                        ' A file dialog: the name typed into its box, then its Open/Save button.
                        answered.Add(f)
                        If file = "" Then f.DialogResult = DialogResult.Cancel : Continue For
                        controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                    ElseIf screen IsNot Nothing AndAlso f.GetType().Assembly Is GetType(ModConVar).Assembly Then
                        answered.Add(f)
                        screen(f)
                    ElseIf controls.OfType(Of Button)().Any(Function(b) b.Text = "OK") Then
                        ' Another dialog (printing): its OK button. The printing status dialog has none.
                        answered.Add(f)
                        controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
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

    Private Function AllControls(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each c As Control In parent.Controls
            found.Add(c)
            found.AddRange(AllControls(c))
        Next
        Return found
    End Function

    ''' <summary>Whether action (which answers its own dialogs) sends a job to the printer that lands as a PDF in ~/PDF.</summary>
    Public Function PrintsOnePdf(action As Action) As Boolean
        Dim pdfs As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before As Integer = If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs).Length, 0)
        action()
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do While Date.Now < deadline
            If IO.Directory.Exists(pdfs) AndAlso IO.Directory.GetFiles(pdfs).Length > before Then Return True
            Threading.Thread.Sleep(300)
        Loop
        Return False
    End Function

    ''' <summary>A click on a grid cell, as the mouse gives it.</summary>
    Public Sub ClickCell(grid As DataGridView, column As String, row As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns(column).Index, row)})
    End Sub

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
