Imports System.Reflection
Imports SubAdd_2007

'What every Windows profile has and Mono lacks (the host's part), and the program's own objects as
'it joins them.
Module Host

    Public Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    Sub Prepare()
        Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        Directory.CreateDirectory(Path.Combine(home, ".mono/registry/CurrentUser/control panel/desktop"))
        Directory.CreateDirectory(Path.Combine(home, "Desktop"))
    End Sub

    'The main form as My.Application makes it: a fresh default instance, shown and loaded.
    Function StartMainForm() As frmMain
        Prepare()
        Global.SubAdd_2007.My.MyProject.Forms.frmMain = Nothing
        Dim app As Object = Global.SubAdd_2007.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As frmMain = app.GetType().GetProperty("MainForm", Hidden).GetValue(app, Nothing)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    'Runs a Private handler of a form, as the control's event does.
    Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, Hidden).Invoke(target, New Object() {target, If(e, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Application.DoEvents()
    End Sub

    Function DesktopKey() As Microsoft.Win32.RegistryKey
        Return Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
    End Function
End Module
