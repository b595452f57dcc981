Imports NorroTia

Public Class TopMenuTests

    <Fact>
    Public Sub StartLoadsBothBanksAndShowsTheirStartButtons()
        ' Nothing is left out of the folder, so both banks find their files.
        NewWorkFolder()

        ' StartTopMenu pumps messages for up to 20 seconds until Label1 shows the ready text, so
        ' loading has finished before any assertion.
        Dim top = StartTopMenu()

        Assert.Equal(100, Find(Of ProgressBar)(top, "Prog").Value)
        Assert.True(Find(Of Button)(top, "Btn_WELRIVEL").Visible)
        Assert.True(Find(Of Button)(top, "Btn_BOKI").Visible)
        ' These counts come from the shipped data files and must change whenever those files do.
        Assert.Equal(123, top.mdataWELRIVEL.pattern.Length)
        Assert.Equal(11, top.mdataWELRIVEL.qdata.Length)
        Assert.Equal(5, top.mdataBOKI.qdata.Length)
        top.Close()
    End Sub

    <Fact>
    Public Sub ABankWhoseFilesAreMissingKeepsItsButtonHiddenUntilShiftAltT()
        ' Leaving out the three b_ files keeps the second bank from loading, while the first still
        ' loads.
        NewWorkFolder("b_conf.dat", "b_0001.dat", "b_0002.dat")

        Dim top = StartTopMenu()

        Assert.True(Find(Of Button)(top, "Btn_WELRIVEL").Visible)
        Assert.False(Find(Of Button)(top, "Btn_BOKI").Visible)
        ' The key press shows the button even though its bank has no data.
        PressShiftAltT(top)
        Assert.True(Find(Of Button)(top, "Btn_BOKI").Visible)
        top.Close()
    End Sub

    <Fact>
    Public Sub StartButtonsOpenTheirMenusCaptionedWithThePatternNames()
        NewWorkFolder()
        For Each bank In {"Btn_WELRIVEL", "Btn_BOKI"}
            ' A new top menu is made on each pass because closing a menu disposes the top form, as
            ' checked below. The working folder is shared.
            Dim top = StartTopMenu()

            Find(Of Button)(top, bank).PerformClick()
            Application.DoEvents()

            Dim menu As Form = If(bank = "Btn_BOKI", CType(top.frmBOKI, Form), top.frmWELRIVEL)
            Dim buttons = If(bank = "Btn_BOKI", top.frmBOKI.buttons.Btns, top.frmWELRIVEL.buttons.Btns)
            Dim names = If(bank = "Btn_BOKI", top.mdataBOKI.pattern.Select(Function(p) p.Name), top.mdataWELRIVEL.pattern.Select(Function(p) p.Name)).ToArray()
            Assert.True(menu.Visible)
            ' The top menu hides while a bank menu is open.
            Assert.False(top.Visible)
            Assert.Equal(names, buttons.Select(Function(b) b.Text).ToArray())
            ' Tags run "0" to n-1 in order, so the integer sort at load keeps index equal to Tag.
            Assert.Equal(Enumerable.Range(0, names.Length).Select(Function(i) i.ToString()).ToArray(), buttons.Select(Function(b) CStr(b.Tag)).ToArray())
            menu.Close()
            Assert.True(top.IsDisposed)
        Next
    End Sub

    <Fact>
    Public Sub DataJobWritesTheEncryptedFilesFromTheTexts()
        ' Every .dat file is left out, so any that exist afterwards were written by this run.
        Dim dir = NewWorkFolder("a_conf.dat", "a_0001.dat", "a_0002.dat", "b_conf.dat", "b_0001.dat", "b_0002.dat")
        Dim shipped = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        Dim top As New Frm_TopMenu
        ' The modes are combined with Or, so one call can read the texts and write the question
        ' and config files.
        Dim make = Frm_TopMenu.eAppmode.INPUTTEXT_CONF Or Frm_TopMenu.eAppmode.INPUTTEXT_QALL Or
            Frm_TopMenu.eAppmode.OUTPUT_Q1 Or Frm_TopMenu.eAppmode.OUTPUT_Q2 Or Frm_TopMenu.eAppmode.OUTPUT_CONF

        ' ReadNorroTia and ReadBOKIExam are called directly, without showing the form or running
        ' its timer.
        top.ReadNorroTia(make)
        top.ReadBOKIExam(make)

        For Each name In {"a_conf.dat", "a_0001.dat", "a_0002.dat", "b_conf.dat", "b_0001.dat", "b_0002.dat"}
            ' A byte-for-byte match with the shipped files requires the output to be
            ' deterministic.
            Assert.Equal(File.ReadAllBytes(Path.Combine(shipped, name)), File.ReadAllBytes(Path.Combine(dir, "data", name)))
        Next
        ' The second pass reads back the files just written, using the INPUTSERI modes.
        Dim read = Frm_TopMenu.eAppmode.INPUTSERI_CONF Or Frm_TopMenu.eAppmode.INPUTSERI_Q1 Or Frm_TopMenu.eAppmode.INPUTSERI_Q2
        top.ReadNorroTia(read)
        top.ReadBOKIExam(read)
        Assert.Equal({11, 2, 123}, {top.mdataWELRIVEL.qdata.Length, top.mdataWELRIVEL.gqdata.Length, top.mdataWELRIVEL.pattern.Length})
        Assert.Equal({5, 2, 31}, {top.mdataBOKI.qdata.Length, top.mdataBOKI.gqdata.Length, top.mdataBOKI.pattern.Length})
        top.Dispose()
    End Sub

End Class
