Imports NorroTia

Public Class InfoMenuTests

    <Fact>
    Public Sub AmPatternButtonWritesThePageWithItsImagesStyleAndScript()
        Dim menu = OpenMenu(Of Frm_WELRIVEL_Topmenu)()
        ' Chk_Point is passed to GetTestPrintAM, so it changes the AM page's content.
        Find(Of CheckBox)(menu, "Chk_Point").Checked = True

        ' Index 17 is pattern 17, an AM pattern, so Btn_Click writes ExamQuestionsAM.html.
        ClickPrint(menu.buttons.Btns(17))

        Dim page = ReadPlay("ExamQuestionsAM.html")
        Assert.Contains("<b>問3</b>", page)
        ' The page numbers exactly three questions, so no question from another pattern may leak
        ' in.
        Assert.DoesNotContain("<b>問4</b>", page)
        Assert.Contains("(2019 春 FE 問1)<br>", page)
        Assert.Contains("0.8125", page)
        Assert.Contains("<p>解答例</p>", page)
        Assert.Contains("<p>解答用紙</p>", page)
        Assert.Contains("<td>2019 秋 FE 問2</td>", page)
        Assert.Contains("スタックは後入れ先出し", page)
        ' GetImageAM copies the question images into play\. Comparing bytes shows the copy is
        ' exact.
        Assert.Equal(File.ReadAllBytes("data/am_fe_02.png"), File.ReadAllBytes("play/am_fe_02.png"))
        ' Both support files are copied from config with overwrite on every print, so they must
        ' match config exactly.
        Assert.Equal(File.ReadAllText("config/base.css"), File.ReadAllText("play/base.css"))
        Assert.Contains("function printmode()", File.ReadAllText("play/question_print.js"))
        menu.Close()
    End Sub

    <Fact>
    Public Sub PmPatternButtonWritesTheGroupedQuestionsAnswersAndSources()
        Dim menu = OpenMenu(Of Frm_WELRIVEL_Topmenu)()

        ' An ExamQuestionsPM.html page goes through GetPlayQuestionOfPatternPM and GetTestPrintPM.
        ' The point checkbox is not used on that path.
        ClickPrint(menu.buttons.Btns(18))

        Dim page = ReadPlay("ExamQuestionsPM.html")
        Assert.Contains("<b>問1</b>　次のプログラムの説明を読んで", page)
        Assert.Contains("<b>設問1</b>　プログラム中の a，b", page)
        Assert.Contains("&#xA0;&#xA0;s ← s + x[i]", page)
        Assert.Contains("<p>解答例（配点は推定です）</p>", page)
        Assert.Contains("rowspan=""3"">問1</td>", page)
        Assert.Contains("<p>解答用紙</p>", page)
        Assert.Contains("<td>2019 春 FE 問1</td>", page)
        Assert.True(File.Exists("play/base.css"))
        menu.Close()
    End Sub

    <Fact>
    Public Sub TestModeButtonsWriteEveryAmQuestionInNumberAndInClassificationOrder()
        Dim menu = OpenMenu(Of Frm_WELRIVEL_Topmenu)()
        ' row builds the same Year, Month, EType, TType, Num key that Answers leaves on each CSV
        ' line, so the two can be compared in order.
        Dim all = menu.mdata.qdata
        Dim row = Function(q As QCreater.Question) String.Join(",", q.Info.Year, q.Info.Month, q.Info.EType, q.Info.TType, q.Info.Num)
        ' ClickPrint walks up to the button's TabPage and selects it through page.Parent. The test
        ' tab is detached until this key press adds it back.
        PressShiftAltT(menu)

        ClickPrint(Find(Of Button)(menu, "Btn_ALL_AM"))

        ' Printing every question numbers them all, so the last number equals the bank size.
        Assert.Contains("<b>問" & all.Length & "</b>", ReadPlay("ExamQuestionsAM.html"))
        Assert.Equal(all.Select(row).ToArray(), Answers())

        ClickPrint(Find(Of Button)(menu, "Btn_ALL_AM2"))

        ' This sorts only by G1 to G3, while the button sorts by G1 to G6. The two orders agree
        ' only as long as the shipped data has no G1 to G3 ties that G4 to G6 would reorder.
        Dim byTag = all.OrderBy(Function(q) q.Info.Tags(0).G1).ThenBy(Function(q) q.Info.Tags(0).G2).ThenBy(Function(q) q.Info.Tags(0).G3)
        Assert.Equal(byTag.Select(row).ToArray(), Answers())
        ' Without this check the test would pass trivially if the data's tag order happened to
        ' match bank order.
        Assert.NotEqual(all.Select(row).ToArray(), Answers())
        Assert.Contains("<b>問" & all.Length & "</b>", ReadPlay("ExamQuestionsAM.html"))
        menu.Close()
    End Sub

    ''' <summary>The rows of play\ExamAnswersAM.csv past its three header lines, less the printed number.</summary>
    Private Function Answers() As String()
        ' Empty lines are dropped and Skip(3) removes the headers. The text up to the last comma
        ' is kept, so "a,b,c" becomes "a,b".
        Return ReadPlay("ExamAnswersAM.csv").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Skip(3).
            Select(Function(l) l.Substring(0, l.LastIndexOf(","))).ToArray()
    End Function

End Class
