Imports DalvoDex.BrireRa

' The screens and services share module-level globals, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets the app up as Program.Main does, against the stand-in service that build.sh starts on
''' 127.0.0.1.
''' </summary>
Friend Module TestSetup
    Public Const CaliDepot As Long = 101, AndinaOwner As Long = 1001

    Sub UseOutputFolder()
        CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Device.widthDisplay = 240
        If ServiceMobile Is Nothing Then
            ServiceMobile = New ServiceRemote
            _Jobs.serviceRemote.InitApplication()
            HTParameters = New Hashtable
        End If
    End Sub

    ''' <summary>Raises a key's KeyUp on a control, as a key of the handheld does (Enter unless told).</summary>
    Sub PressKey(ByVal box As Control, Optional ByVal key As Keys = Keys.Enter)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(box, New Object() {New KeyEventArgs(key)})
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal display As IntPtr) As Integer
    Private Declare Function XDefaultRootWindow Lib "libX11" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XFree Lib "libX11" (ByVal data As IntPtr) As Integer

    ''' <summary>
    ''' Whether one form's window stands above another's on the X display, as the user sees them:
    ''' the root window's children, bottom to top, are the forms' top-level windows.
    ''' </summary>
    Function IsAbove(ByVal upper As Form, ByVal lower As Form) As Boolean
        Application.DoEvents()
        Dim display = XOpenDisplay(IntPtr.Zero)
        Try
            Dim root = XDefaultRootWindow(display)
            Dim stack = Children(display, root)
            Return stack.IndexOf(TopLevel(display, root, upper.Handle)) > stack.IndexOf(TopLevel(display, root, lower.Handle))
        Finally
            XCloseDisplay(display)
        End Try
    End Function

    Private Function TopLevel(ByVal display As IntPtr, ByVal root As IntPtr, ByVal window As IntPtr) As IntPtr
        Dim parent, list As IntPtr, count As Integer
        Do
            XQueryTree(display, window, root, parent, list, count)
            If list <> IntPtr.Zero Then XFree(list)
            If parent = root Then Return window
            window = parent
        Loop
    End Function

    Private Function Children(ByVal display As IntPtr, ByVal window As IntPtr) As List(Of IntPtr)
        Dim root, parent, list As IntPtr, count As Integer
        XQueryTree(display, window, root, parent, list, count)
        Dim windows(count - 1) As IntPtr
        If count > 0 Then Runtime.InteropServices.Marshal.Copy(list, windows, 0, count)
        If list <> IntPtr.Zero Then XFree(list)
        Return windows.ToList()
    End Function

    ''' <summary>
    ''' Runs a dialog's steps from its own modal loop, so the dialogs they open are answered too; a
    ''' step that fails closes the dialog (Abort).
    ''' </summary>
    Sub Later(ByVal form As Form, ByVal steps As Action)
        form.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    steps()
                Catch ex As Exception
                    Console.WriteLine(ex)
                    form.DialogResult = DialogResult.Abort
                End Try
            End Sub))
    End Sub

    ''' <summary>Gives a panel's context menu its source control, as showing it over the panel does.</summary>
    Sub OpenMenu(ByVal source As Control)
        Dim field = GetType(ContextMenu).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(f) f.FieldType Is GetType(Control))
        field.SetValue(source.ContextMenu, source)
    End Sub

    ''' <summary>Signs in through the login screen's own Login, as its button does.</summary>
    Sub LogIn(ByVal user As String, ByVal password As String)
        UseOutputFolder()
        Dim index As New IndexFrm
        index.Login(user, password, New TmtDepotsVLSDO With {.DptId = CaliDepot}, New TmtOwnerDepotsVLSDO With {.OwnId = AndinaOwner})
    End Sub
End Module
