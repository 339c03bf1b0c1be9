Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs test bodies on one thread that owns every form, and answers the dialogs they open.</summary>
Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New Queue(Of String())
    ''' <summary>The texts of the dialogs answered so far (a message box's message, else the title).</summary>
    Public ReadOnly Answered As New List(Of String)
    Private ReadOnly uiThread As Thread = StartThread()

    ''' <summary>The program's own forms (its My.Forms).</summary>
    ReadOnly Property Forms As Easy_SIS_Creator_3.My.MyProject.MyForms
        Get
            Return Easy_SIS_Creator_3.My.MyProject.Forms
        End Get
    End Property

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                                AddHandler timer.Tick, AddressOf AnswerDialog
                                timer.Start()
                                For Each a In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread, with English as the language and the main form shown.</summary>
    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         answers.Clear() : Answered.Clear()
                         UseLanguage("eng.ini")
                         Forms.frmMain.Show()
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(120)) Then Throw New TimeoutException("the UI thread did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Makes a language file default.ini, as frmLingua does, and loads it.</summary>
    Sub UseLanguage(file As String)
        IO.File.Copy(Path.Combine(Application.StartupPath, file), Path.Combine(Application.StartupPath, "default.ini"), True)
        linguaggio()
    End Sub

    ''' <summary>Queues the answer to the next dialog: a file name to type, if any, then the button to click.</summary>
    Sub Expect(button As String, Optional fileName As String = Nothing)
        answers.Enqueue({button, fileName})
    End Sub

    Private Sub AnswerDialog(sender As Object, e As EventArgs)
        If answers.Count = 0 Then Return
        Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Namespace = "System.Windows.Forms")
        If dialog Is Nothing Then Return
        Dim answer = answers.Dequeue()
        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Answered.Add(If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog))))
        Dim controls = AllControls(dialog)
        If answer(1) IsNot Nothing Then controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer(1)
        controls.OfType(Of Button)().First(Function(b) b.Text = answer(0)).PerformClick()
    End Sub

    Private Function AllControls(parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(AllControls(c))
        Next
        Return all
    End Function

    ''' <summary>Lets the forms run until condition holds, for at most 30 seconds.</summary>
    Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim limit = DateTime.Now.AddSeconds(30)
        Do Until condition()
            If DateTime.Now > limit Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>A new empty folder for a test's files.</summary>
    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>The text of a language file's entry, as leggiINI reads it.</summary>
    Function Lang(index As Integer) As String
        Return CStr(listLang.Items(index))
    End Function
End Module
