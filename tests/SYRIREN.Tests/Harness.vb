Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading
Imports SYRIREN

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one STA thread, as the program runs on its UI thread: the modules' own
''' controls (the print dialogs, PBox) belong to that thread. Each test starts with new forms.
''' </summary>
Module Ui
    Public Root As String = Environment.GetEnvironmentVariable("SYRIREN_ROOT")
    Private UiThread As Thread
    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)

    Public Sub Run(body As Action, Optional seconds As Integer = 240)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        ' What a new start of the program has, where an earlier test left it otherwise.
        Splash = True
        Reading = False
        LoadingFormData = True
        ChangesMade = 0
        alignwarn = True
        If UiThread Is Nothing OrElse Not UiThread.IsAlive Then
            UiThread = New Thread(Sub()
                                      For Each item In Work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         With SYRIREN.My.MyProject.Forms
                             .frmMain = Nothing
                             .diaProgCfg = Nothing
                             .diaNormExit = Nothing
                             .DiaEnterKeyData = Nothing
                         End With
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(seconds * 1000) Then
            UiThread.Abort()
            Throw New TimeoutException("the test did not end within " & seconds & " s")
        End If
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The UI thread's frmMain, the instance the program's modules reach as frmMain.</summary>
    Public ReadOnly Property Main As frmMain
        Get
            Return SYRIREN.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' Starts frmMain, picks COM 3 in Programmer Configuration and presses Read Radio on the
    ''' splash, as a user does on a first start.
    ''' </summary>
    Public Sub ReadRadio()
        Main.Show()
        Using d As New Dialogs(AddressOf PickCom3)
            Main.cmdProgCfg.PerformClick()
        End Using
        Using d As New Dialogs()
            Main.cmdProgRadio.PerformClick()
            Assert.Empty(d.Seen)
        End Using
        Assert.True(Main.MenuStrip1.Visible, "the read did not get past the splash")
    End Sub

    Public Sub PickCom3(dialog As Form)
        Dim cfg = DirectCast(dialog, diaProgCfg)
        cfg.cbComPorts.SelectedItem = "COM 3"
        cfg.OK_Button.PerformClick()
    End Sub

    ''' <summary>Lets the form's timers and the serial port run for a while.</summary>
    Public Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Raises the control's KeyPress event for each character, as typing does.</summary>
    Public Sub Press(box As Control, keys As String)
        Dim raise = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each c As Char In keys
            raise.Invoke(box, New Object() {New KeyPressEventArgs(c)})
        Next
    End Sub

    ''' <summary>Clicks a control as the mouse does; a check box changes its check first.</summary>
    Public Sub Click(box As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Raises the control's Enter event, as moving the focus into it does.</summary>
    Public Sub Focus(box As Control)
        GetType(Control).GetMethod("OnEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Types a value into a box the way a user does: enter it, replace the text, press Enter.</summary>
    Public Sub Enter(box As Control, value As String)
        Focus(box)
        box.Text = value
        Press(box, vbCr)
    End Sub
End Module

''' <summary>
''' Answers the modal dialogs that open while a test runs: each dialog is handed, in turn, to
''' the next answer, which acts on it (types a file name, presses a button). Titles and texts
''' of the dialogs seen are kept for the test to check.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private WithEvents Ticker As New System.Windows.Forms.Timer With {.Interval = 150}
    Public ReadOnly Seen As New List(Of String)

    Public Sub New(ParamArray answers As Action(Of Form)())
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        Ticker.Start()
    End Sub

    ''' <summary>An answer that presses the button with this text.</summary>
    Public Shared Function Click(text As String) As Action(Of Form)
        Return Sub(f) Button(f, text).PerformClick()
    End Function

    ''' <summary>An answer for a file dialog: types the path and presses its Open or Save button.</summary>
    Public Shared Function File(path As String) As Action(Of Form)
        Return Sub(f)
                   AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Dim ok = AllControls(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save")
                   ok.PerformClick()
               End Sub
    End Function

    Public Shared Function Button(f As Form, text As String) As Button
        Return AllControls(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text)
    End Function

    Public Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child In AllControls(c)
                Yield child
            Next
        Next
    End Function

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Not Handled.Contains(f) Then
                Handled.Add(f)
                ' Mono draws a message box's text itself, so it is read from the form's field.
                Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Seen.Add(f.Text & ": " & If(message Is Nothing, String.Join(" ", AllControls(f).Select(Function(c) c.Text)), CStr(message.GetValue(f))))
                ' The answer runs after this tick, so that the timer goes on answering any
                ' dialog that the answer itself opens.
                Dim answer As Action(Of Form) = If(Answers.Count = 0, Sub(d) d.Close(), Answers.Dequeue())
                f.BeginInvoke(answer, f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub
End Class

''' <summary>
''' The radio stand-in (stubs/radio.py) in a test's own folder, which becomes the working
''' folder, so that the program finds it as port COM3. The program's rcps.ini goes there too.
''' </summary>
Public Class Radio
    Implements IDisposable

    Public ReadOnly Folder As String
    Private ReadOnly Stand As Process

    Public Sub New(name As String, Optional args As String = "", Optional image As Action(Of Byte()) = Nothing)
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "syriren-tests", name)
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Directory.CreateDirectory(Folder)
        Directory.SetCurrentDirectory(Folder)
        MyPath = Folder
        If image IsNot Nothing Then
            Start("").Kill()
            Dim bytes = Me.Image
            image(bytes)
            IO.File.WriteAllBytes(ImagePath, bytes)
        End If
        Stand = Start(args)
    End Sub

    Private Function Start(args As String) As Process
        Dim p = Process.Start(New ProcessStartInfo("python3", """" & IO.Path.Combine(Root, "stubs", "radio.py") & """ """ & Folder & """ " & args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim link = IO.Path.Combine(Folder, "COM3")
        For i = 1 To 100
            If IO.File.Exists(link) Then Return p
            Thread.Sleep(50)
        Next
        Throw New Exception("the radio stand-in did not start")
    End Function

    Public ReadOnly Property ImagePath As String
        Get
            Return IO.Path.Combine(Folder, "radio_image.bin")
        End Get
    End Property

    ''' <summary>The lines the stand-in has taken in since the last call.</summary>
    Public Function Commands() As String()
        Dim log = IO.Path.Combine(Folder, "radio_commands.txt")
        If Not IO.File.Exists(log) Then Return New String() {}
        Dim lines = IO.File.ReadAllLines(log)
        IO.File.Delete(log)
        Return lines
    End Function

    ''' <summary>The stand-in's memory as it stands now.</summary>
    Public Function Image() As Byte()
        Return IO.File.ReadAllBytes(ImagePath)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Stand.HasExited Then Stand.Kill()
        Stand.WaitForExit()
    End Sub
End Class
