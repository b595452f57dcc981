''' <summary>
''' Loads two exam data sets from encrypted files and lets the user open a sub-menu for either one.
''' Load only turns on Timer1, and the first tick does all the loading: it calls ReadNorroTia and
''' then ReadBOKIExam with the same flag set, moves the progress bar, and shows a set's button only
''' when that set produced patterns. Clicking a button creates the matching sub-menu form, hands it
''' the shared data object, and hides this form. When that sub-menu closes, its FormClosed handler
''' closes this form too. Shift+Alt+T reveals Btn_BOKI whether or not its data loaded.
''' </summary>
Public Class Frm_TopMenu

    ''' <summary>
    ''' Declared WithEvents so the FormClosed handlers below attach to whichever instance was last
    ''' assigned by the button clicks.
    ''' </summary>
    Public WithEvents frmBOKI As Frm_BOKI_Topmenu
    Public WithEvents frmWELRIVEL As Frm_WELRIVEL_Topmenu

    ''' <summary>
    ''' Filled on the first timer tick and passed to the sub-menu by reference; every Read call
    ''' replaces it with a new object, so a sub-menu already open keeps the old one.
    ''' </summary>
    Public mdataWELRIVEL As QCreater.Maneged
    Public mdataBOKI As QCreater.ManegedBoki

    Private Sub Frm_TopMenu_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.Modifiers And Keys.Shift) = Keys.Shift AndAlso (e.Modifiers And Keys.Alt) = Keys.Alt Then
            If e.KeyCode = Keys.T Then
                Me.Btn_BOKI.Visible = True
            End If
        End If
    End Sub

    Private Sub Frm_TopMenu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Icon1
        Me.Refresh()

        ' Loading runs from the first Timer1 tick rather than here, so Load returns and the form
        ' is refreshed before the file work starts.
        Me.Timer1.Enabled = True
    End Sub

    Private Sub Btn_WELRIVEL_Click(sender As System.Object, e As System.EventArgs) Handles Btn_WELRIVEL.Click
        Me.frmWELRIVEL = New Frm_WELRIVEL_Topmenu
        Me.frmWELRIVEL.Icon = My.Resources.Icon1
        Me.frmWELRIVEL.mdata = Me.mdataWELRIVEL

        Me.frmWELRIVEL.Show()

        ' The form is hidden rather than closed because it must stay alive to receive the
        ' sub-menu's FormClosed event, which then closes it.
        Me.Visible = False

    End Sub

    Private Sub Btn_BOKI_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BOKI.Click
        Me.frmBOKI = New Frm_BOKI_Topmenu
        Me.frmBOKI.Icon = My.Resources.Icon1
        Me.frmBOKI.mdata = Me.mdataBOKI

        Me.frmBOKI.Show()

        Me.Visible = False

    End Sub

    Private Sub frmWELRIVEL_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles frmWELRIVEL.FormClosed

        Me.Close()
    End Sub

    Private Sub frmBOKI_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles frmBOKI.FormClosed
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the loading below runs only once.
        Timer1.Enabled = False

        ' Each Read method adds 5 when it creates its manager and 5 per encrypted input read, so
        ' with three inputs the bar goes 0 to 20 to 40 and is then set to 100.
        Prog.Value = 0
        ' &H10 Or &H4 Or &H8 gives &H1C, so only the encrypted config and both question files are
        ' read and nothing is written back.
        ReadNorroTia(eAppmode.INPUTSERI_CONF Or eAppmode.INPUTSERI_Q1 Or eAppmode.INPUTSERI_Q2)
        ReadBOKIExam(eAppmode.INPUTSERI_CONF Or eAppmode.INPUTSERI_Q1 Or eAppmode.INPUTSERI_Q2)

        Prog.Value = 100
        Label1.Text = "準備完了..."

        ' A button appears only if the set's config produced patterns, since the sub-menu labels
        ' its buttons from pattern.
        If mdataBOKI.pattern IsNot Nothing Then
            Btn_BOKI.Visible = True
        End If

        If mdataWELRIVEL.pattern IsNot Nothing Then
            Btn_WELRIVEL.Visible = True
        End If

    End Sub

#Region "Data"
    Const SEKIGO_KEY As String = "<DATA_FILE_KEY>"
    ''' <summary>
    ''' Each value is a separate bit, so modes combine with Or and each step tests (mode And flag) =
    ''' flag.
    ''' </summary>
    Public Enum eAppmode
        INPUTTEXT_QALL = &H1
        INPUTTEXT_CONF = &H2
        INPUTSERI_Q1 = &H4
        INPUTSERI_Q2 = &H8
        INPUTSERI_CONF = &H10
        OUTPUT_Q1 = &H20
        OUTPUT_Q2 = &H40
        OUTPUT_CONF = &H80
    End Enum

    ''' <summary>
    ''' Runs in a fixed order: new manager, then text inputs, then encrypted inputs, then outputs.
    ''' Because outputs run last, one call can write back exactly what it has just loaded. This
    ''' method uses the a_ files, and ReadBOKIExam mirrors it with the b_ files.
    ''' </summary>
    Public Sub ReadNorroTia(ByVal mode As Frm_TopMenu.eAppmode)
        mdataWELRIVEL = New QCreater.Maneged
        Me.Prog.Value += 5

        If (mode And eAppmode.INPUTTEXT_CONF) = eAppmode.INPUTTEXT_CONF Then
            mdataWELRIVEL.ReadConfig(".\config\")
        End If

        If (mode And eAppmode.INPUTTEXT_QALL) = eAppmode.INPUTTEXT_QALL Then
            mdataWELRIVEL.SetQuestionData(".\data\")
        End If


        If (mode And eAppmode.INPUTSERI_CONF) = eAppmode.INPUTSERI_CONF Then
            ' The decrypted config goes through SetConfig, while the two question files are
            ' assigned directly to qdata and gqdata.
            mdataWELRIVEL.SetConfig(QCreater.Encrypt.DecryptFile(".\data\a_conf.dat", SEKIGO_KEY))
            Me.Prog.Value += 5
        End If
        If (mode And eAppmode.INPUTSERI_Q1) = eAppmode.INPUTSERI_Q1 Then
            mdataWELRIVEL.qdata = QCreater.Encrypt.DecryptFile(".\data\a_0001.dat", SEKIGO_KEY)
            Me.Prog.Value += 5
        End If
        If (mode And eAppmode.INPUTSERI_Q2) = eAppmode.INPUTSERI_Q2 Then
            mdataWELRIVEL.gqdata = QCreater.Encrypt.DecryptFile(".\data\a_0002.dat", SEKIGO_KEY)
            Me.Prog.Value += 5
        End If

        ' Each output re-encrypts the in-memory value to the same path its matching input reads
        ' from, with the same key.
        If (mode And eAppmode.OUTPUT_Q1) = eAppmode.OUTPUT_Q1 Then
            QCreater.Encrypt.EncryptFile(mdataWELRIVEL.qdata, ".\data\a_0001.dat", SEKIGO_KEY)
        End If
        If (mode And eAppmode.OUTPUT_Q2) = eAppmode.OUTPUT_Q2 Then
            QCreater.Encrypt.EncryptFile(mdataWELRIVEL.gqdata, ".\data\a_0002.dat", SEKIGO_KEY)
        End If
        If (mode And eAppmode.OUTPUT_CONF) = eAppmode.OUTPUT_CONF Then
            QCreater.Encrypt.EncryptFile(mdataWELRIVEL.GetConfig(), ".\data\a_conf.dat", SEKIGO_KEY)
        End If

    End Sub

    ''' <summary>
    ''' Same flag handling as ReadNorroTia but on a ManegedBoki and the b_ files, so a new flag has
    ''' to be handled in both methods.
    ''' </summary>
    Public Sub ReadBOKIExam(ByVal mode As Frm_TopMenu.eAppmode)
        mdataBOKI = New QCreater.ManegedBoki
        Me.Prog.Value += 5


        If (mode And eAppmode.INPUTTEXT_CONF) = eAppmode.INPUTTEXT_CONF Then
            mdataBOKI.ReadConfig(".\config\")
        End If

        If (mode And eAppmode.INPUTTEXT_QALL) = eAppmode.INPUTTEXT_QALL Then
            mdataBOKI.SetQuestionData(".\data\")
        End If


        If (mode And eAppmode.INPUTSERI_CONF) = eAppmode.INPUTSERI_CONF Then
            mdataBOKI.SetConfig(QCreater.Encrypt.DecryptFile(".\data\b_conf.dat", SEKIGO_KEY))
            Me.Prog.Value += 5
        End If
        If (mode And eAppmode.INPUTSERI_Q1) = eAppmode.INPUTSERI_Q1 Then
            mdataBOKI.qdata = QCreater.Encrypt.DecryptFile(".\data\b_0001.dat", SEKIGO_KEY)
            Me.Prog.Value += 5
        End If
        If (mode And eAppmode.INPUTSERI_Q2) = eAppmode.INPUTSERI_Q2 Then
            mdataBOKI.gqdata = QCreater.Encrypt.DecryptFile(".\data\b_0002.dat", SEKIGO_KEY)
            Me.Prog.Value += 5
        End If

        If (mode And eAppmode.OUTPUT_Q1) = eAppmode.OUTPUT_Q1 Then
            QCreater.Encrypt.EncryptFile(mdataBOKI.qdata, ".\data\b_0001.dat", SEKIGO_KEY)
        End If
        If (mode And eAppmode.OUTPUT_Q2) = eAppmode.OUTPUT_Q2 Then
            QCreater.Encrypt.EncryptFile(mdataBOKI.gqdata, ".\data\b_0002.dat", SEKIGO_KEY)
        End If
        If (mode And eAppmode.OUTPUT_CONF) = eAppmode.OUTPUT_CONF Then
            QCreater.Encrypt.EncryptFile(mdataBOKI.GetConfig(), ".\data\b_conf.dat", SEKIGO_KEY)
        End If

    End Sub

#End Region

End Class
