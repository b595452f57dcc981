Imports NorroTia

Public Class BokiMenuTests

    <Fact>
    Public Sub JournalPatternButtonWritesTheAccountListAnswerExampleAndAlternatives()
        ' OpenMenu copies the shipped config and data into a new temporary folder and makes it
        ' current, so this test writes and reads its own play folder.
        Dim menu = OpenMenu(Of Frm_BOKI_Topmenu)()
        Dim source = Find(Of CheckBox)(menu, "Chk_Point")
        ' The point checkbox starts hidden. PressShiftAltT calls OnKeyDown through reflection, so
        ' the form's KeyDown handler runs without a real keyboard.
        Assert.False(source.Visible)
        PressShiftAltT(menu)
        Assert.True(source.Visible)
        source.Checked = True

        ' At load the buttons are sorted by integer Tag, and TopMenuTests checks that Tag i sits
        ' at index i, so index 25 is pattern 25.
        ClickPrint(menu.buttons.Btns(25))

        ' ReadPlay decodes with Shift_JIS, the encoding the page is written in. Any other encoding
        ' would garble the Japanese text being matched.
        Dim page = ReadPlay("ExamQuestionsAM.html")
        Assert.Contains("勘定科目は次の中から最も適切と思われるものを選ぶこと。", page)
        Assert.Contains("<td class=""noline width-100"">買掛金</td>", page)
        Assert.Contains("<b>問3</b>", page)
        Assert.Contains("(2019 6月 日商3級  問1)<br>", page)
        Assert.Contains("<td class=""txt-center"">仕入</td><td class=""txt-right"">50,000</td><td class=""txt-center"">買掛金</td>", page)
        Assert.Contains("<p>解答用紙</p>", page)
        Assert.Contains("<td>2019 11月 日商3級  問3</td>", page)

        ' The second page is checked for the absence of the list sentence. That works only because
        ' the file is overwritten, not appended, so text from the first click cannot remain.
        Find(Of CheckBox)(menu, "Chk_ACList").Checked = False
        ClickPrint(menu.buttons.Btns(2))

        page = ReadPlay("ExamQuestionsAM.html")
        Assert.DoesNotContain("勘定科目は次の中から", page)
        Assert.Contains("別解</td><td class=""txt-center"">仕入</td><td class=""txt-right"">100,000</td><td class=""txt-center"">前渡金<br>支払手形</td>", page)
        menu.Close()
    End Sub

    <Fact>
    Public Sub OtherPatternButtonWritesAnswerExampleAnswerSheetSourcesAndExplanations()
        Dim menu = OpenMenu(Of Frm_BOKI_Topmenu)()

        ' This pattern's page goes to ExamQuestionsPM.html, not the AM file.
        ClickPrint(menu.buttons.Btns(24))

        Dim page = ReadPlay("ExamQuestionsPM.html")
        Assert.Contains("<b>問1</b>　次の取引を現金出納帳に記入したときの", page)
        Assert.Contains("<p>解答例</p>" & vbLf & "<b>問1</b>" & vbLf & "<table><tr><th>月末残高</th><td class=""width-120"">37,000円</td>", page)
        Assert.Contains("<p>解答用紙</p>", page)
        Assert.Contains("<td>2019 6月 日商3級  問2</td>", page)
        Assert.Contains("<b>問1（解説）</b>", page)
        ' The relative path resolves against the working folder that NewWorkFolder set.
        Assert.True(File.Exists("play/base.css"))
        menu.Close()
    End Sub

End Class
