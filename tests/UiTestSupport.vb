Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' One UI thread for the tests that drive FrmMain. The program's default form instances
''' (My.Forms: FrmMain, InPW, ...) belong to the thread that made them, and xunit runs tests on
''' varying threads, so each test body runs here through <see cref="Ui.Run"/>.
''' </summary>
Public NotInheritable Class Ui

    Private Shared ReadOnly gate As New Object
    Private Shared marshal As Control

    ''' <summary>Runs <paramref name="body"/> on the UI thread and rethrows what it throws.</summary>
    Public Shared Sub Run(ByVal body As System.Action)
        Start()
        Dim err As Exception = Nothing
        marshal.Invoke(New MethodInvoker(Sub()
                                              Try
                                                  body()
                                              Catch ex As Exception
                                                  err = ex
                                              End Try
                                          End Sub))
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Shared Sub Start()
        SyncLock gate
            If marshal IsNot Nothing Then Exit Sub
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    marshal = New Control()
                                    marshal.CreateControl()
                                    Dim h As IntPtr = marshal.Handle
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ready.WaitOne()
        End SyncLock
    End Sub

    ''' <summary>
    ''' The main window as the program starts it (through the update window, settings read), on the
    ''' UI thread. Call inside <see cref="Run"/>.
    ''' </summary>
    Public Shared Function Main() As FrmMain
        Dim frm As FrmMain = My.MyProject.Forms.FrmMain
        If Not frm.Visible Then
            My.MySettings.Default.ModName = "HGM7220"
            My.MySettings.Default.Languange = "0"
            My.MySettings.Default.Update = "0"
            My.MySettings.Default.Com = "USB"
            My.MySettings.Default.Technician1 = "1111"
            My.MySettings.Default.Technician2 = "2222"
            My.MySettings.Default.Engineer = "8888"
            Using dialogs As New DialogDriver() ' nothing is expected; a stray message box is recorded
                My.MyProject.Forms.Frm_UpDate.Show()
                Application.DoEvents()
            End Using
        End If
        ' No link is tested through this: the main loop (TmrMain) stays still, so no message of a
        ' link (e.g. "read the configuration?") comes up in the middle of a test.
        frm.TmrMain.Stop()
        Return frm
    End Function

    ''' <summary>Lets pending messages (layout, timers) run for about <paramref name="ms"/> milliseconds.</summary>
    Public Shared Sub Pump(Optional ByVal ms As Integer = 50)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

End Class

''' <summary>
''' Answers the modal windows a handler opens (message boxes, file dialogs, the program's own
''' dialogs) from a Windows Forms timer, which keeps ticking inside their modal loops. Answers are
''' used in order; a window with no answer left is cancelled and recorded in <see cref="Unexpected"/>.
''' Mono's dialogs are forms: MessageBox's MessageBoxForm and FileDialog's DialogForm.
''' </summary>
Public NotInheritable Class DialogDriver
    Implements IDisposable

    ''' <summary>Each answer: which window it is for, and what it does to it.</summary>
    Private ReadOnly answers As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), System.Action(Of Form)))
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50}
    Private busy As Boolean

    ''' <summary>Texts of the message boxes seen, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Windows that came with no answer left (type name and text).</summary>
    Public ReadOnly Unexpected As New List(Of String)

    Public Sub New()
        timer.Start()
    End Sub

    ''' <summary>Answers the next message box with the button of <paramref name="result"/> (OK, Cancel, Yes, No).</summary>
    Public Function Message(ByVal result As DialogResult) As DialogDriver
        Return Add(AddressOf IsMessageBox,
                   Sub(f As Form)
                       Dim method As String = If(result = DialogResult.OK, "OkClick", result.ToString() & "Click")
                       f.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {f, EventArgs.Empty})
                   End Sub)
    End Function

    Private Function Add(ByVal matches As Func(Of Form, Boolean), ByVal act As System.Action(Of Form)) As DialogDriver
        answers.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), System.Action(Of Form))(matches, act))
        Return Me
    End Function

    ''' <summary>Answers the next open / save file dialog with <paramref name="path"/>.</summary>
    Public Function File(ByVal path As String) As DialogDriver
        Return Add(Function(f As Form) FileDialogOf(f) IsNot Nothing,
                   Sub(f As Form)
                       Dim dialog As FileDialog = FileDialogOf(f)
                       Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
                       Dim nameBox As ComboBox = CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox)
                       nameBox.Text = path
                       GetType(FileDialog).GetMethod("OnClickOpenSaveButton", flags).Invoke(dialog, New Object() {dialog, EventArgs.Empty})
                   End Sub)
    End Function

    ''' <summary>Answers the next program window of type <typeparamref name="T"/> with <paramref name="handle"/>.</summary>
    Public Function Window(Of T As Form)(ByVal handle As System.Action(Of T)) As DialogDriver
        Return Add(Function(f As Form) TypeOf f Is T, Sub(f As Form) handle(CType(f, T)))
    End Function

    Public ReadOnly Property Pending As Integer
        Get
            Return answers.Count
        End Get
    End Property

    Private Shared Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Shared Function FileDialogOf(ByVal f As Form) As FileDialog
        Dim field As FieldInfo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
        If field Is Nothing Then Return Nothing
        Return TryCast(field.GetValue(f), FileDialog)
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        If busy Then Exit Sub
        Dim top As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal Then top = f
        Next
        If top Is Nothing Then Exit Sub
        If IsMessageBox(top) Then
            Messages.Add(CStr(top.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(top)))
        End If
        ' The answer runs after this tick, posted to the window: what it opens (a message box, the
        ' next dialog) gets its own modal loop, in which this timer goes on answering.
        busy = True
        Dim window As Form = top
        window.BeginInvoke(New MethodInvoker(Sub()
                                                  busy = False
                                                  Answer(window)
                                              End Sub))
    End Sub

    Private Sub Answer(ByVal top As Form)
        If answers.Count > 0 AndAlso answers.Peek().Key.Invoke(top) Then
            answers.Dequeue().Value.Invoke(top)
            Exit Sub
        End If
        Unexpected.Add(top.GetType().Name & ": " & top.Text)
        If IsMessageBox(top) Then
            Dim buttons As MessageBoxButtons = CType(top.GetType().GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(top), MessageBoxButtons)
            Dim method As String = If(buttons = MessageBoxButtons.OK, "OkClick", "CancelClick")
            If buttons = MessageBoxButtons.YesNo Then method = "NoClick"
            top.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(top, New Object() {top, EventArgs.Empty})
        Else
            top.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub

End Class
