' Builds printable exam pages for the question data it receives from the top menu. On load the
' test tab is hidden, the pattern buttons are gathered through the buttons helper, sorted by their
' numeric Tag, and labelled with pattern names. Clicking a pattern button writes an HTML page into
' .\play, using the AM or PM generator depending on that pattern's TTime. It then copies the
' stylesheet and script beside the page and opens it. The two all-AM buttons also write an answers
' CSV, and the second one first sorts the questions by their first tag.
Imports QCreater
Imports System.IO

Partial Public Class Frm_WELRIVEL_Topmenu
    Inherits System.Windows.Forms.Form


    Private Sub Frm_WELRIVEL_Topmenu_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.Modifiers And Keys.Shift) = Keys.Shift AndAlso (e.Modifiers And Keys.Alt) = Keys.Alt Then
            If e.KeyCode = Keys.T Then
                ' The IndexOf check stops a repeated shortcut from adding the page a second time.
                If Tab_Control.TabPages.IndexOf(TabPage5) = -1 Then
                    Tab_Control.TabPages.Add(TabPage5)
                End If
                Grp_TESTMODE.Visible = True
            End If
        End If
    End Sub

    Private Sub Frm_WELRIVEL_Topmenu_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Removed at load so the page can appear only through Shift+Alt+T.
        Tab_Control.TabPages.Remove(TabPage5)

        Me.buttons.AddRange(Me)
        ' Integer.Parse throws on a non-numeric Tag; numeric sorting puts "10" after "9" where a
        ' string sort would not.
        Me.buttons.Btns = Me.buttons.Btns.OrderBy(Function(b) Integer.Parse(b.Tag)).ToList


        ' Labels come from position in the sorted list and need at least as many patterns as
        ' buttons. Btn_Click resolves the pattern by Tag, so the label matches the page only when
        ' the Tags run 0, 1, 2 in order.
        For index As Integer = 0 To Me.buttons.Btns.Count - 1
            Me.buttons.Btns(index).Text = Me.mdata.pattern(index).Name
        Next
    End Sub

    ''' <summary>
    ''' i is the index into the sorted Btns list raised by the buttons helper.
    ''' </summary>
    Private Sub Btn_Click(i As Integer) Handles buttons.Click
        Dim btn_ As Button = buttons.Btns(i)
        System.IO.Directory.CreateDirectory(".\play")

        ' A pattern whose TTime is neither AM nor PM only gets the .\play folder created.
        If mdata.pattern(btn_.Tag).TTime = TypeTime.AM Then

            Dim resdata As resPrintdata
            Dim pquest As PlayQuestion()
            ' False truncates any earlier page; the text is written as shift_jis.
            Dim swFile As New System.IO.StreamWriter(".\play\ExamQuestionsAM.html", False, System.Text.Encoding.GetEncoding("shift_jis"))

            pquest = mdata.GetPlayQuestionOfPatternAM(btn_.Tag)

            ' Chk_Point and the button text are passed to the generator; this path writes only the
            ' question part, not resdata.Answer.
            resdata = Maneged.GetTestPrintAM(pquest, Me.Chk_Point.Checked, btn_.Text)
            Maneged.GetImageAM(pquest, ".\play\")


            swFile.Write(resdata.Question)
            swFile.Close()

            ' Overwrite is on so each run refreshes these files; the relative paths resolve
            ' against the working directory.
            System.IO.File.Copy(".\config\base.css", ".\play\base.css", True)
            System.IO.File.Copy(".\config\question_print.js", ".\play\question_print.js", True)

            ' Opens the page with whatever program is associated with .html.
            System.Diagnostics.Process.Start(".\play\ExamQuestionsAM.html")

        ElseIf mdata.pattern(btn_.Tag).TTime = TypeTime.PM Then

            Dim playq() As GroupPlayQuestion
            Dim resdata As String = ""
            Dim swFile As New System.IO.StreamWriter(".\play\ExamQuestionsPM.html", False, System.Text.Encoding.GetEncoding("shift_jis"))

            playq = mdata.GetPlayQuestionOfPatternPM(btn_.Tag)
            ' The PM generator returns the page as a plain string and has no answer part.
            resdata = Maneged.GetTestPrintPM(playq)
            Maneged.GetImagePM(playq, ".\play\")

            swFile.Write(resdata)
            swFile.Close()

            System.IO.File.Copy(".\config\base.css", ".\play\base.css", True)
            System.IO.File.Copy(".\config\question_print.js", ".\play\question_print.js", True)

            System.Diagnostics.Process.Start(".\play\ExamQuestionsPM.html")

        End If

    End Sub

    Private Sub Btn_ALL_AM_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ALL_AM.Click
        System.IO.Directory.CreateDirectory(".\play")

        Dim resdata As resPrintdata
        Dim pquest As PlayQuestion()
        Dim swFile As New System.IO.StreamWriter(".\play\ExamQuestionsAM.html", False, System.Text.Encoding.GetEncoding("shift_jis"))
        Dim swAnswer As New System.IO.StreamWriter(".\play\ExamAnswersAM.csv", False, System.Text.Encoding.GetEncoding("shift_jis"))

        ' The overload with no pattern returns every AM question; both the page and the answers
        ' CSV are written.
        pquest = mdata.GetPlayQuestionOfPatternAM()

        resdata = Maneged.GetTestPrintAM(pquest, Me.Chk_Point.Checked, "午前系全件出力")
        Maneged.GetImageAM(pquest, ".\play\")


        swFile.Write(resdata.Question)
        swAnswer.Write(resdata.Answer)
        swFile.Close()
        swAnswer.Close()

        System.IO.File.Copy(".\config\base.css", ".\play\base.css", True)
        System.IO.File.Copy(".\config\question_print.js", ".\play\question_print.js", True)

        System.Diagnostics.Process.Start(".\play\ExamQuestionsAM.html")
    End Sub

    Private Sub Btn_ALL_AM2_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ALL_AM2.Click
        System.IO.Directory.CreateDirectory(".\play")

        Dim resdata As resPrintdata
        Dim pquest As PlayQuestion()
        Dim swFile As New System.IO.StreamWriter(".\play\ExamQuestionsAM.html", False, System.Text.Encoding.GetEncoding("shift_jis"))
        Dim swAnswer As New System.IO.StreamWriter(".\play\ExamAnswersAM.csv", False, System.Text.Encoding.GetEncoding("shift_jis"))

        pquest = mdata.GetPlayQuestionOfPatternAM()
        ' Sorts on G1 to G6 of each question's first tag, so every question needs at least one
        ' tag; ThenBy breaks ties field by field.
        pquest = pquest.OrderBy(Function(one) one.Quest.Info.Tags(0).G1).ThenBy(Function(one) one.Quest.Info.Tags(0).G2).ThenBy(Function(one) one.Quest.Info.Tags(0).G3).ThenBy(Function(one) one.Quest.Info.Tags(0).G4).ThenBy(Function(one) one.Quest.Info.Tags(0).G5).ThenBy(Function(one) one.Quest.Info.Tags(0).G6).ToArray

        resdata = Maneged.GetTestPrintAM(pquest, Me.Chk_Point.Checked, "午前系全件出力")
        Maneged.GetImageAM(pquest, ".\play\")


        swFile.Write(resdata.Question)
        swAnswer.Write(resdata.Answer)
        swFile.Close()
        swAnswer.Close()

        System.IO.File.Copy(".\config\base.css", ".\play\base.css", True)
        System.IO.File.Copy(".\config\question_print.js", ".\play\question_print.js", True)

        System.Diagnostics.Process.Start(".\play\ExamQuestionsAM.html")
    End Sub

End Class
