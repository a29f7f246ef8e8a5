Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the launcher through its own entry point on a UI thread, with both servers set to this
''' machine, and gives the user's HKCU\Software\TellaRix values back when disposed.
''' </summary>
Public Class Launcher
    Implements IDisposable

    Public Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
    Public ReadOnly Key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\TellaRix")
    Public Main As TellaRix.Form1
    Private ReadOnly saved As New Dictionary(Of String, Object)
    Private ReadOnly stopped As New ManualResetEventSlim()
    Private failure As Exception

    ''' <summary>One UI thread runs each start in turn, as the program has one UI thread.</summary>
    Private Shared ReadOnly starts As New Concurrent.BlockingCollection(Of Action)

    Shared Sub New()
        Dim ui As New Thread(Sub()
                                 For Each run In starts.GetConsumingEnumerable()
                                     run()
                                 Next
                             End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
    End Sub

    Sub New()
        For Each name In Key.GetValueNames()
            saved(name) = Key.GetValue(name)
        Next
        Key.SetValue("DownloadServer", "127.0.0.1")
        Key.SetValue("GameServer", "127.0.0.1")
    End Sub

    Function Start() As Launcher
        starts.Add(Sub()
                       Try
                           GetType(TellaRix.Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                       Catch ex As Exception
                           failure = ex
                       End Try
                       stopped.Set()
                   End Sub)
        Main = WaitFor(Function() Application.OpenForms.OfType(Of TellaRix.Form1).FirstOrDefault(Function(f) Not f.IsDisposed))
        Dim shown = GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic) ' Mono's: after Load and Shown
        WaitFor(Function() OnUi(Function() CBool(shown.GetValue(Main))))
        Return Me
    End Function

    Sub OnUi(a As Action)
        Main.Invoke(a)
    End Sub

    Function OnUi(Of T)(f As Func(Of T)) As T
        Return CType(Main.Invoke(f), T)
    End Function

    ''' <summary>Raises a protected event method (OnClick, OnTick) as the user or the timer would.</summary>
    Sub Raise(target As Object, method As String)
        Dim m = target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing)
        Main.BeginInvoke(Sub() m.Invoke(target, {EventArgs.Empty}))
    End Sub

    Function WaitFor(Of T)(f As Func(Of T), Optional seconds As Integer = 20) As T
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do
            Dim value = f()
            If Not Equals(value, Nothing) AndAlso Not Equals(value, False) Then Return value
            If DateTime.Now > until Then Throw New TimeoutException(failure?.ToString)
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>Waits for the modal form of the given type name, then closes it as its OK button would.</summary>
    Function Accept(typeName As String) As Form
        Dim dialog = WaitFor(Function() Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(f) f.GetType().Name = typeName AndAlso f.Visible))
        dialog.Invoke(Sub() dialog.DialogResult = DialogResult.OK)
        WaitFor(Function() Not dialog.Visible)
        Return dialog
    End Function

    ''' <summary>Closes the message box that the program shows and returns its text.</summary>
    Function Message() As String
        Dim box = Accept("MessageBoxForm")
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        If Main IsNot Nothing AndAlso Not stopped.IsSet Then
            Main.BeginInvoke(Sub() Application.Exit())
            stopped.Wait(10000)
        End If
        For Each name In Key.GetValueNames()
            Key.DeleteValue(name)
        Next
        For Each pair In saved
            Key.SetValue(pair.Key, pair.Value)
        Next
        Key.Flush()
        Key.Close()
    End Sub
End Class
