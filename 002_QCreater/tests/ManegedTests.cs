/*
 * Builds a Maneged from a temporary config folder and a data folder of exam files plus fig.png.
 * The config folder holds a tag replacement, the classification table and the pattern text each
 * test passes. The tests check how morning and afternoon files load and how patterns pick
 * questions. They also check how the four choices are shuffled and how afternoon answer tables are
 * laid out.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using QCreater;
using Xunit;

public class ManegedTests
{
    static readonly string[] Letters = { "ア", "イ", "ウ", "エ" };

    /// <summary>
    /// Builds a morning file: the info line, a tags line with tag sets separated by commas, and a
    /// level line. After the body come four answers with comments, and !ANSWER_1 is the correct
    /// one.
    /// </summary>
    static string Am(string info, string tags, int level, string body)
    {
        return "!INFORMATION\r\n" + info + "\r\n" + tags + "\r\n" + level + "\r\n!QUESTION\r\n" + body +
            "\r\n!COMMENT\r\n解説\r\n!ANSWER_1\r\n正解\r\n!COMMENT_1\r\n正解の理由\r\n!ANSWER_2\r\n誤り2\r\n!COMMENT_2\r\n\r\n" +
            "!ANSWER_3\r\n誤り3\r\n!COMMENT_3\r\n\r\n!ANSWER_4\r\n誤り4\r\n!COMMENT_4\r\n\r\n";
    }

    /// <summary>
    /// MarkPm has three blocks. The first is a MINIPROBLEM with level 0 and no answers. The second
    /// has blanks a and b, score 4 and four choices. The third is marked APB and has score 3 and
    /// three choices.
    /// </summary>
    const string MarkPm = "!INFORMATION\r\n2019 H FE PM 1\r\n1 2\r\n2\r\n!QUESTION\r\n大問の本文\r\n!COMMENT\r\n大問の解説\r\n" +
        "!INFORMATION_1\r\n0 MINIPROBLEM\r\n1 1 2 0 0 0\r\n0\r\n!QUESTION_1\r\n小問の説明\r\n!COMMENT_1\r\n" +
        "!INFORMATION_2\r\n2\r\n1 1 2 0 0 0\r\n4 a b\r\n!QUESTION_2\r\n空欄を埋めよ\r\n!COMMENT_2\r\n\r\n" +
        "!ANSWER_2_1\r\n正解a\r\n!COMMENT_2_1\r\n\r\n!ANSWER_2_2\r\n正解b\r\n!COMMENT_2_2\r\n\r\n" +
        "!ANSWER_2_3\r\n誤り\r\n!COMMENT_2_3\r\n\r\n!ANSWER_2_4\r\n誤り\r\n!COMMENT_2_4\r\n\r\n" +
        "!INFORMATION_3\r\n1\r\n1 1 2 0 0 0\r\n3\r\n!QUESTION_3 APB\r\n値を選べ\r\n!COMMENT_3\r\n\r\n" +
        "!ANSWER_3_1\r\n8\r\n!COMMENT_3_1\r\n\r\n!ANSWER_3_2\r\n7\r\n!COMMENT_3_2\r\n\r\n!ANSWER_3_3\r\n4\r\n!COMMENT_3_3\r\n\r\n";

    /// <summary>
    /// One sub-question whose only answer is a written term, so it is not mark type.
    /// </summary>
    const string WrittenPm = "!INFORMATION\r\n2020 A AP PM 1\r\n1 11\r\n3\r\n!QUESTION\r\n本文\r\n!COMMENT\r\n\r\n" +
        "!INFORMATION_1\r\n1\r\n1 3 11 0 0 0\r\n6\r\n!QUESTION_1\r\n名称を答えよ\r\n!COMMENT_1\r\n\r\n" +
        "!ANSWER_1_1\r\nSQLインジェクション\r\n!COMMENT_1_1\r\n\r\n";

    static Maneged Load(string patterns, params string[] dataFiles)
    {
        string config = TestFolder.Make("tagreplace.txt", "[会社] Ａ社\r\n", "classification.txt", "1 テクノロジ系\r\n1 2 アルゴリズム\r\n",
            "pattern.txt", patterns);
        string data = TestFolder.Make(dataFiles);
        // fig.png is the file that an FE body's img tag names, and its bytes end up in Images.
        File.WriteAllBytes(data + "fig.png", new byte[] { 1, 2, 3 });
        Maneged m = new Maneged();
        m.ReadConfig(config);
        m.SetQuestionData(data);
        return m;
    }

    [Fact]
    public void SetQuestionDataReadsAmAndPmFilesSkipsOtherExamsAndReplacesTags()
    {
        // fe.txt and ip.txt are morning information questions. bk.txt is a bookkeeping file that
        // is skipped, and pm.txt goes to gqdata.
        Maneged m = Load("!p\r\nAM 1\r\n*,1,1\r\n",
            "fe.txt", Am("2019 H FE AM 1", "1 2 3,3 9", 2, "[会社]の図<img src=\"fig.png\">"),
            "ip.txt", Am("2020 A IP AM 5", "3 9", 1, "問題"),
            "bk.txt", "!INFORMATION\r\n2019 6 NI 3 1 1 1\r\n!QUESTION\r\n仕訳\r\n!COMMENT\r\n\r\n!ANSWER\r\ndr 現金 1\r\ncr 売上 1\r\n",
            "pm.txt", MarkPm);

        Assert.Equal(2, m.qdata.Length);
        Question fe = m.qdata.Single(q => q.Info.EType == TypeExam.FE);
        // [会社] is replaced by Ａ社 and the block ends with \n.
        Assert.Equal("Ａ社の図<img src=\"fig.png\">\n", fe.Body);
        // Season H gives month 4 and A gives month 10. The tags line "1 2 3,3 9" yields two tag
        // sets.
        Assert.Equal(new[] { 4, 2, 2 }, new[] { fe.Info.Month, fe.Info.Tags.Length, fe.Info.BaseLevel });
        Assert.Equal("fig.png", fe.Images[0].FileName);
        Assert.Equal(new byte[] { 1, 2, 3 }, fe.Images[0].Data);
        Assert.Equal(new[] { "正解\n", "誤り2\n", "誤り3\n", "誤り4\n" }, fe.Answer);
        Assert.Equal(10, m.qdata.Single(q => q.Info.EType == TypeExam.IP).Info.Month);

        Question[] problems = m.gqdata.Single().Problem;
        Assert.Equal(new[] { -1, 0, 0 }, problems.Select(p => p.Info.Month));
        // The MINIPROBLEM takes no 設問 number, so the blocks after it are 設問1 and 設問2.
        Assert.Equal(new[] { 0, 1, 2 }, problems.Select(p => p.Info.Num));
        // "4 a b" gives block two its Edaban and its four answers. APB on !QUESTION_3 sets
        // PageBreak.
        Assert.Equal(new[] { "a", "b" }, problems[1].Edaban);
        Assert.Equal(4, problems[1].Answer.Length);
        Assert.True(problems[2].PageBreak);
    }

    [Fact]
    public void PatternEntriesPickByLevelByExamAndByTagAndTrimToNeedsNum()
    {
        // !level picks level 2 (fe1, fe2) and !exam picks IP. !trim admits all four files but
        // needsNum 1 keeps one. !tag needs G1 1 and G2 2 within the swapped range 1-3, so it
        // matches fe1 and ap but not fe2, whose G2 is 3.
        Maneged m = Load("!level\r\nAM 5\r\n*,2,5\r\n!exam\r\nAM 5\r\n*,IP,5\r\n!trim\r\nAM 1\r\n*,1-3,5\r\n!tag\r\nAM 5\r\n1 2,3-1,5\r\n",
            "fe1.txt", Am("2019 H FE AM 1", "1 2 3", 2, "fe1"),
            "fe2.txt", Am("2019 H FE AM 2", "1 3 9", 2, "fe2"),
            "ip.txt", Am("2019 H IP AM 1", "3 9", 1, "ip"),
            "ap.txt", Am("2019 H AP AM 1", "1 2 4", 3, "ap"));

        // Bodies are sorted because the pick order is random.
        Func<int, string[]> bodies = i => m.GetPlayQuestionOfPatternAM(i).Select(q => q.Quest.Body).OrderBy(b => b).ToArray();

        Assert.Equal(new[] { "fe1\n", "fe2\n" }, bodies(0));
        Assert.Equal(new[] { "ip\n" }, bodies(1));
        Assert.Single(bodies(2));
        Assert.Equal(new[] { "ap\n", "fe1\n" }, bodies(3));
    }

    [Fact]
    public void ChoicesTakeAll24OrdersAndTheAnswerLetterIsWhereTheFirstAnswerLands()
    {
        Maneged m = Load("!p\r\nAM 1\r\n*,FE,1\r\n", "fe.txt", Am("2019 H FE AM 1", "1 2 3", 2, "問題"));
        HashSet<string> orders = new HashSet<string>();
        // 1000 draws make all 24 orders of four choices appear with near certainty. Selected[k] is
        // the original answer shown at position k, so Correct[0] must equal the position of answer
        // 0. For example, Selected {2,0,3,1} gives Correct[0] 1, letter イ.
        for (int n = 0; n < 1000; n++)
        {
            PlayQuestion q = m.GetPlayQuestionOfPatternAM(0)[0];
            Assert.Equal(new[] { 0, 1, 2, 3 }, q.Selected.OrderBy(x => x));
            Assert.Equal(Array.IndexOf(q.Selected, 0), q.Correct[0]);
            orders.Add(string.Join(",", q.Selected));
        }
        Assert.Equal(24, orders.Count);

        PlayQuestion[] pick = m.GetPlayQuestionOfPatternAM(0);
        resPrintdata page = Maneged.GetTestPrintAM(pick, true, "試験");

        // The answer row prints the letter at Correct[0], and choice ア shows the answer at
        // Selected[0]. The source line and the CSV row come from the file's info.
        Assert.Contains("<td>問1</td><td>" + Letters[pick[0].Correct[0]] + "</td>", page.Question);
        Assert.Contains("ア&#xA0;&#xA0;" + pick[0].Quest.Answer[pick[0].Selected[0]], page.Question);
        Assert.Contains("(2019 春 FE 問1)<br>", page.Question);
        Assert.Contains("2019,4,FE,AM,1,1\r\n", page.Answer);
    }

    [Fact]
    public void PmAnswerRowsMergeByQuestionAndSubQuestionAndMiniproblemsTakeNoNumber()
    {
        // The entry "1 2,2,1" picks MarkPm by tags 1 2 at level 2.
        Maneged m = Load("!p\r\nPM 1\r\n1 2,2,1\r\n", "pm.txt", MarkPm);
        GroupPlayQuestion[] pick = m.GetPlayQuestionOfPatternPM(0);

        string page = Maneged.GetTestPrintPM(pick);

        // The MINIPROBLEM text prints in a plain div with no 設問 heading.
        Assert.Contains("<div>\n小問の説明\n\n</div>", page);
        Assert.Contains("<b>設問1</b>　空欄を埋めよ", page);
        // 問1 spans three rows (a, b and 設問2) and 設問1 spans two, with score 4 on its first row. 設問2
        // has no Edaban, so it spans two columns.
        Assert.Contains("<td class=\"txt-center\" rowspan=\"3\">問1</td><td class=\"txt-center\" rowspan=\"2\">設問1</td><td class=\"txt-center\">a</td>" +
            "<td class=\"txt-center\">" + Letters[pick[0].Problem[1].Correct[0]] + "</td><td class=\"txt-center\">4</td>", page);
        Assert.Contains("<tr><td class=\"txt-center\">b</td><td class=\"txt-center\">" + Letters[pick[0].Problem[1].Correct[1]] + "</td>", page);
        Assert.Contains("<tr><td class=\"txt-center\" colspan=\"2\">設問2</td><td class=\"txt-center\">" + Letters[pick[0].Problem[2].Correct[0]] + "</td><td class=\"txt-center\">3</td>", page);
        Assert.DoesNotContain("設問0", page);
    }

    [Fact]
    public void PmAnswerTablesUseTheMarkLayoutOnlyWhenEveryScoredProblemIsMarkType()
    {
        // !both takes G1 1 at levels 2-3 with needsNum 2, so it picks both files.
        Maneged m = Load("!mark\r\nPM 1\r\n1 2,2,1\r\n!written\r\nPM 1\r\n1 11,3,1\r\n!both\r\nPM 2\r\n1,2-3,2\r\n",
            "pm1.txt", MarkPm, "pm2.txt", WrittenPm);
        // Header row of the mark layout.
        const string markHeader = "<tr><th>問番号</th><th>設問番号</th><th>枝番</th><th>正解</th><th>配点</th></tr>";

        string mark = Maneged.GetTestPrintPM(m.GetPlayQuestionOfPatternPM(0));
        string written = Maneged.GetTestPrintPM(m.GetPlayQuestionOfPatternPM(1));
        string both = Maneged.GetTestPrintPM(m.GetPlayQuestionOfPatternPM(2));

        Assert.Contains(markHeader, mark);
        Assert.DoesNotContain(markHeader, written);
        // The written layout prints the answer text after a no-break space.
        Assert.Contains("<td>&#xA0;SQLインジェクション\n</td>", written);
        // Even with MarkPm among the picks, the page has no mark header.
        Assert.DoesNotContain(markHeader, both);
    }
}
