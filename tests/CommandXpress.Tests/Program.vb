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

    ' Opens a command as a user does: the category from the Commands menu, then each named item
    ' of lists 1 to 6 in turn, down to the options list.
    Sub OpenCommand(ByVal form_ As Form1, ByVal category_ As String, ByVal ParamArray path_() As String)
        Dim lists_ As ListView() = {form_.CommandsListView1, form_.CommandsListView2, form_.CommandsListView3, _
            form_.CommandsListView4, form_.CommandsListView5, form_.CommandsListView6}
        For Each menu_ As MenuItem In form_.MenuItem2.MenuItems
            If menu_.Text = category_ Then menu_.PerformClick()
        Next
        For i As Integer = 0 To path_.Length - 1
            OptionItem(lists_(i), path_(i)).Selected = True
        Next
    End Sub

    ' The item of a list shown under the given name (check-box items carry a "<--" mark).
    Function OptionItem(ByVal list_ As ListView, ByVal name_ As String) As ListViewItem
        For Each item_ As ListViewItem In list_.Items
            If item_.Text = name_ OrElse item_.Text = "<--" & name_ Then Return item_
        Next
        Throw New ArgumentException(name_ & " is not in the list")
    End Function

    ' Gives an option its value as a user does: selects it, then types the text, chooses the
    ' drop-down entry, or ticks its check box.
    Sub SetText(ByVal form_ As Form1, ByVal name_ As String, ByVal text_ As String)
        OptionItem(form_.LastCommandsListView, name_).Selected = True
        TypeText(form_.MultiInputText, text_)
    End Sub

    ' Types into a text box as a key does: its KeyDown, the new text, then its KeyUp.
    Sub TypeText(ByVal box_ As Control, ByVal text_ As String)
        Raise(box_, "OnKeyDown", New KeyEventArgs(Keys.A))
        box_.Text = text_
        Raise(box_, "OnKeyUp", New KeyEventArgs(Keys.A))
    End Sub

    ' The prompt the main window started.
    Function Prompt(ByVal form_ As Form1) As Process
        Return CType(GetType(Form1).GetField("process_", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form_), Process)
    End Function

    ' Raises a control's event as the mouse, a key or the window manager does, through its On... method.
    Sub Raise(ByVal control_ As Control, ByVal name_ As String, ByVal e_ As EventArgs)
        control_.GetType().GetMethod(name_, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control_, {e_})
    End Sub

    Sub Choose(ByVal form_ As Form1, ByVal name_ As String, ByVal entry_ As String)
        OptionItem(form_.LastCommandsListView, name_).Selected = True
        form_.DataGridComboBox1.SelectedIndex = form_.DataGridComboBox1.Items.IndexOf(entry_)
    End Sub

    Sub Tick(ByVal form_ As Form1, ByVal name_ As String)
        OptionItem(form_.LastCommandsListView, name_).Checked = True
    End Sub

End Module
