''' <summary>
''' Lists mdata's exam patterns as buttons and turns a clicked pattern into an HTML test page that
''' opens in the default viewer. On load, buttons are captioned by position after sorting by Tag,
''' while a click finds its pattern through the button's Tag. mdata must be set before the form
''' loads.
''' </summary>
Public Class Frm_BOKI_Topmenu

    Public mdata As QCreater.ManegedBoki
    Private Sub Frm_BOKI_Topmenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shift+Alt+T reveals the hidden Chk_Point, whose checked state is passed to both
        ' printouts.
        If (e.Modifiers And Keys.Shift) = Keys.Shift AndAlso (e.Modifiers And Keys.Alt) = Keys.Alt AndAlso e.KeyCode = Keys.T Then
            Chk_Point.Visible = True
        End If

    End Sub

    Public WithEvents buttons As New ArrayButton
    Private Sub Frm_BOKI_Topmenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'パターンを入力するボタンです。
        buttons.AddRange(Me)
        ' Integer.Parse throws if any Tag is not numeric.
        buttons.Btns = (From one In buttons.Btns Order By Integer.Parse(one.Tag)).ToList

        For i As Integer = 0 To buttons.Btns.Count - 1
            buttons.Btns(i).Text = mdata.pattern(i).Name
        Next
    End Sub

    ''' <summary>
    ''' i indexes the sorted Btns list, not the pattern list.
    ''' </summary>
    Private Sub Btn_Click(ByVal i As Integer) Handles buttons.Click
        Dim btn = buttons.Btns(i)
        ' Paths are relative to the working directory, so .\config must exist there too.
        IO.Directory.CreateDirectory(".\play")


        ' A pattern that is neither AM nor PM produces no page; only AM also passes Chk_ACList.
        If mdata.pattern(CInt(btn.Tag)).TTime = QCreater.TypeTime.AM Then
            Dim pAM As New IO.StreamWriter(".\play\ExamQuestionsAM.html", False, System.Text.Encoding.GetEncoding("shift_jis"))
            Dim dataAM() As QCreater.QuestionSiwake = mdata.GetPlayQuestionOfPatternAM(CInt(btn.Tag))
            Dim paramAM As QCreater.resPrintdata = mdata.GetTestPrintAM(dataAM, True, Me.Chk_Point.Checked, Me.Chk_ACList.Checked, btn.Text)

            pAM.Write(paramAM.Question)
            ' Closing before the copy and launch flushes the whole page to disk first.
            pAM.Close()
            IO.File.Copy(".\config\base.css", ".\play\base.css", True)

            System.Diagnostics.Process.Start(".\play\ExamQuestionsAM.html")
        ElseIf mdata.pattern(CInt(btn.Tag)).TTime = QCreater.TypeTime.PM Then
            Dim pPM As New IO.StreamWriter(".\play\ExamQuestionsPM.html", False, System.Text.Encoding.GetEncoding("shift_jis"))
            Dim dataPM() As QCreater.QuestionSimple = mdata.GetPlayQuestionOfPatternPM(CInt(btn.Tag))
            Dim paramPM As QCreater.resPrintdata = mdata.GetTestPrintPM(dataPM, True, Me.Chk_Point.Checked, btn.Text)

            pPM.Write(paramPM.Question)
            pPM.Close()
            IO.File.Copy(".\config\base.css", ".\play\base.css", True)

            System.Diagnostics.Process.Start(".\play\ExamQuestionsPM.html")
        End If


    End Sub

End Class
