Imports System.ComponentModel
Imports System.Reflection
Imports NorroTia

' The tests change the working folder and drive forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers

    ''' <summary>
    ''' Makes a new working folder holding copies of the shipped config\ and data\ (copied beside
    ''' the tests by the build), less the files named in leaveOut, and makes it current.
    ''' </summary>
    Function NewWorkFolder(ParamArray leaveOut As String()) As String
        Dim shipped = AppDomain.CurrentDomain.BaseDirectory
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each folder In {"config", "data"}
            Directory.CreateDirectory(Path.Combine(dir, folder))
            For Each f In Directory.GetFiles(Path.Combine(shipped, folder))
                If Not leaveOut.Contains(Path.GetFileName(f)) Then File.Copy(f, Path.Combine(dir, folder, Path.GetFileName(f)))
            Next
        Next
        Environment.CurrentDirectory = dir
        Return dir
    End Function

    ''' <summary>Shows the top menu and lets its loading timer run.</summary>
    Function StartTopMenu() As Frm_TopMenu
        Dim top As New Frm_TopMenu
        top.Show()
        Pump(Function() Find(Of Label)(top, "Label1").Text = "準備完了...")
        Return top
    End Function

    ''' <summary>Starts the program in a new working folder and opens one of its menus.</summary>
    Function OpenMenu(Of T As Form)() As T
        NewWorkFolder()
        Dim top = StartTopMenu()
        Find(Of Button)(top, If(GetType(T) Is GetType(Frm_BOKI_Topmenu), "Btn_BOKI", "Btn_WELRIVEL")).PerformClick()
        Application.DoEvents()
        Return CType(If(GetType(T) Is GetType(Frm_BOKI_Topmenu), CType(top.frmBOKI, Form), top.frmWELRIVEL), T)
    End Function

    Sub Pump(done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        While Not done() AndAlso Date.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done())
    End Sub

    Function Find(Of T As Control)(form As Control, name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Presses Shift+Alt+T on the form.</summary>
    Sub PressShiftAltT(form As Form)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(form, {New KeyEventArgs(Keys.T Or Keys.Shift Or Keys.Alt)})
    End Sub

    ''' <summary>
    ''' Brings the button's tab to the front and clicks it. Where the system cannot open the written
    ''' page (Mono here), the click ends in that one Win32Exception, which is accepted.
    ''' </summary>
    Sub ClickPrint(button As Button)
        Dim page = button.Parent
        While Not TypeOf page Is TabPage
            page = page.Parent
        End While
        CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
        Application.DoEvents()
        Try
            button.PerformClick()
        Catch ex As Win32Exception
        End Try
    End Sub

    Function ReadPlay(name As String) As String
        Return File.ReadAllText(Path.Combine("play", name), Text.Encoding.GetEncoding("shift_jis"))
    End Function

End Module
