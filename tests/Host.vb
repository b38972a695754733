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

    'Disposes the forms a test opened, so that none is left for Mono's shutdown.
    Sub Finish()
        With Global.SubAdd_2007.My.MyProject.Forms
            .frmMain = Nothing : .dlgEdit = Nothing : .dlgColor = Nothing : .dlgDVD = Nothing : .dlgSubHelp = Nothing : .dlgLoading = Nothing
            .frmDownloadUpdate = Nothing : .dlgMoviesNow = Nothing : .dlgMoviesOpening = Nothing : .dlgMoviesSoon = Nothing : .dlgMoviesBuzz = Nothing
        End With
    End Sub

    'Runs a Private handler of a form, as the control's event does.
    Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, Hidden).Invoke(target, New Object() {target, If(e, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Application.DoEvents()
    End Sub

    'An installed font family other than the one the designer's Arial comes out as.
    Function OtherFont() As String
        Dim designers As String = New Font("Arial", 12).Name
        Return FontFamily.Families.Last(Function(family) family.Name <> designers).Name
    End Function

    Function DesktopKey() As Microsoft.Win32.RegistryKey
        Return Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
    End Function
End Module

'Answers the modal dialogs a click opens, as a user does: one step a tick, from a timer started
'before the click.
Module Answers

    Sub Answer(ByVal ParamArray steps() As Action)
        If steps.Length = 0 Then Return
        ' A timer of its own for each step: Mono does not tick a timer again while its handler runs.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Answer(steps.Skip(1).ToArray())
                                   steps(0)()
                               End Sub
        timer.Start()
    End Sub

    'Types the file's path into Mono's file dialog and presses its Open button.
    Sub ChooseFile(ByVal dialog As FileDialog, ByVal file As String)
        CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = file
        CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
    End Sub

    'Closes the message box that is up and returns its text.
    Function CloseMessageBox() As String
        For Each form As Form In Application.OpenForms
            If form.GetType().Name = "MessageBoxForm" Then
                Dim text As String = form.GetType().GetField("msgbox_text", Hidden).GetValue(form)
                form.Close()
                Return text
            End If
        Next
        Return Nothing
    End Function

    'A movie the player stand-in knows: a RIFF AVI header whose 'avih' chunk gives 25 frames a
    'second and a 320x240 picture.
    Function MakeAvi(ByVal folder As String, ByVal name As String, ByVal seconds As Integer) As String
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, name)
        Using writer As New BinaryWriter(IO.File.Create(file))
            writer.Write("RIFF".ToCharArray()) : writer.Write(100) : writer.Write("AVI LIST".ToCharArray()) : writer.Write(76)
            writer.Write("hdrlavih".ToCharArray()) : writer.Write(56)
            For Each value As Integer In {40000, 0, 0, 0, seconds * 25, 0, 1, 0, 320, 240, 0, 0, 0, 0}
                writer.Write(value)
            Next
        End Using
        Return file
    End Function

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "subadd-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
