Imports System.Configuration
Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread, as the program runs them. Message boxes are closed
''' and their texts kept in Messages; other dialogs are answered by the handlers that a test gives
''' to Answer, so that no test waits on a modal dialog.
''' </summary>
Public Module Ui
    Private host As Control
    Private ReadOnly answers As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Public ReadOnly Messages As New List(Of String)

    Private Sub Start()
        Dim ready As New ManualResetEventSlim()
        Dim t As New Thread(Sub()
                                host = New Control()
                                host.CreateControl()
                                Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                                AddHandler timer.Tick, AddressOf AnswerDialogs
                                timer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.Wait()
    End Sub

    ''' <summary>Runs action on the UI thread and waits for it; its exception is rethrown here.</summary>
    Public Sub Run(action As Action)
        SyncLock answers
            If host Is Nothing Then Start()
        End SyncLock
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        host.BeginInvoke(Sub()
                             Try
                                 action()
                             Catch ex As Exception
                                 err = ex
                             Finally
                                 done.Set()
                             End Try
                         End Sub)
        If Not done.Wait(120000) Then Throw New TimeoutException("The UI thread is still busy: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name)))
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>The next form of type T that opens is handed to handler.</summary>
    Public Sub Answer(Of T As Form)(handler As Action(Of T))
        Answer(Function(f) TypeOf f Is T, Sub(f) handler(CType(f, T)))
    End Sub

    ''' <summary>The next form that opens and matches is handed to handler.</summary>
    Public Sub Answer(matches As Func(Of Form, Boolean), handler As Action(Of Form))
        answers.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(matches, handler))
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.Close()
                Continue For
            End If
            Dim index As Integer = answers.FindIndex(Function(a) a.Key(f))
            If index >= 0 Then
                Dim handler As Action(Of Form) = answers(index).Value
                answers.RemoveAt(index)
                ' Run after this tick, so that dialogs the handler opens are answered too.
                host.BeginInvoke(Sub()
                                     Try
                                         handler(f)
                                     Catch ex As Exception
                                         Messages.Add("Answer failed: " & ex.ToString())
                                         f.Close()
                                     End Try
                                 End Sub)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The program reads its settings from the running executable's .config, which in a test run is
    ''' the test host's: these are written there, the app.config's keys first.
    ''' </summary>
    Public Sub SetConfig(ParamArray settings As String())
        Dim cfg As Configuration = ConfigurationManager.OpenExeConfiguration(Application.ExecutablePath)
        Dim values As New Dictionary(Of String, String) From {{"Marca", "FD"}, {"ConexionRemota", "False"}, {"Usuario", ""}, {"Cuenta", ""}, {"Password", ""}, {"FechaInicio", ""}, {"FechaFinal", ""}, {"Logo", ""}}
        For i As Integer = 0 To settings.Length - 1 Step 2
            values(settings(i)) = settings(i + 1)
        Next
        For Each pair As KeyValuePair(Of String, String) In values
            If cfg.AppSettings.Settings(pair.Key) Is Nothing Then
                cfg.AppSettings.Settings.Add(pair.Key, pair.Value)
            Else
                cfg.AppSettings.Settings(pair.Key).Value = pair.Value
            End If
        Next
        cfg.Save(ConfigurationSaveMode.Modified)
    End Sub

    ''' <summary>The running program's main window, made as the program's start makes it.</summary>
    Public Function MainForm() As CFDI33MiniPrinter.frmMain
        Dim app As New CFDI33MiniPrinter.My.MyApplication()
        GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
        Return CType(GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app), CFDI33MiniPrinter.frmMain)
    End Function

    ''' <summary>Closes the main window, so that the next test starts a new one.</summary>
    Public Sub CloseMainForm()
        Run(Sub()
                CFDI33MiniPrinter.My.MyProject.Forms.frmMain.Close()
                CFDI33MiniPrinter.My.MyProject.Forms.frmMain = Nothing
            End Sub)
        Messages.Clear()
        answers.Clear()
    End Sub
End Module
