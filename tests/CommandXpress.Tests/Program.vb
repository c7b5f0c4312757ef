Imports CommandXpress

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main window as the program does: the default Form1 instance, shown, so
''' Form1_Load builds every category tree and starts the stand-in prompt from stubs/.
''' </summary>
Module Program

    Function StartForm1() As Form1
        Dim stubs_ As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs"))
        Environment.SetEnvironmentVariable("windir", stubs_ & "/windir")
        Environment.SetEnvironmentVariable("systemdrive", stubs_ & "/workdir")
        Environment.SetEnvironmentVariable("SystemDrive", stubs_ & "/systemdrive")
        ' The application framework gives the program the Windows user as its principal.
        Threading.Thread.CurrentPrincipal = New Security.Principal.WindowsPrincipal(Security.Principal.WindowsIdentity.GetCurrent())
        If Global.CommandXpress.My.MyProject.Forms.Form1 IsNot Nothing Then Global.CommandXpress.My.MyProject.Forms.Form1.Close()
        Global.CommandXpress.My.MyProject.Forms.Form1 = Nothing
        Dim form_ As Form1 = Global.CommandXpress.My.MyProject.Forms.Form1
        form_.Show()
        Application.DoEvents()
        Return form_
    End Function

End Module
