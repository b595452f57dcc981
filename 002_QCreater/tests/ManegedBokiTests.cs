/*
 * Builds a ManegedBoki from two temporary folders and checks journal parsing, pattern selection,
 * the printed account list and the answer example. The config folder holds an account table, a tag
 * rule with two choices, and the pattern text that each test passes to Load. The data folder holds
 * three bookkeeping files and one information-exam file. Load calls ReadConfig before
 * SetQuestionData, so the account table is in place when journal lines name accounts.
 */
using System;
using System.Linq;
using System.Text.RegularExpressions;
using QCreater;
using Xunit;

public class ManegedBokiTests
{
    /// <summary>
    /// Each line is "TCode LCode name", as ClassificationsAC.GetClassifications reads it. For
    /// example 前払金 gets codes 1 8 and 前渡金 gets 1 9.
    /// </summary>
    const string Accounts = "1 1 現金\r\n1 5 売掛金\r\n1 8 前払金\r\n1 9 前渡金\r\n1 10 仮払金\r\n1 17 積送品\r\n1 18 未着品\r\n" +
        "1 19 受託販売\r\n2 1 支払手形\r\n2 2 買掛金\r\n2 3 前受金\r\n2 4 仮受金\r\n2 10 受託買付\r\n4 1 売上\r\n" +
        "4 4 有価証券売却益\r\n4 5 固定資産売却益\r\n5 1 仕入\r\n5 9 有価証券売却損\r\n5 10 固定資産売却損\r\n5 2 給料\r\n";

    /// <summary>
    /// Wraps an info line and answer lines in the journal-entry layout. The body carries the [店]
    /// tag that tagreplace2.txt replaces.
    /// </summary>
    static string Journal(string info, string answers)
    {
        return "!INFORMATION\r\n" + info + "\r\n!QUESTION\r\n[店]から仕入れた。\r\n!COMMENT\r\n解説です。\r\n!ANSWER\r\n" + answers;
    }

    /// <summary>
    /// Bk1 is the level-1 journal that the "*,1,5" pattern picks alone. Its debit and credit each
    /// total 50000.
    /// </summary>
    static readonly string Bk1 = Journal("2019 6 NI 3 1 1 1", "dr 仕入 50000\r\ncr 買掛金 50000\r\n");
    /// <summary>
    /// Both sides of Bk2 total 100,000. Its !ANSWER_2 block is an alternative answer that swaps 前払金
    /// for 前渡金, and the NI2 pattern picks Bk2 alone.
    /// </summary>
    static readonly string Bk2 = Journal("2020 2 NI 2 1 2 3",
        "dr 仕入 100000\r\ncr 前払金 40000\r\ncr 支払手形 60000\r\n!ANSWER_2\r\ndr 仕入 100000\r\ncr 前渡金 40000\r\ncr 支払手形 60000\r\n");
    /// <summary>
    /// Bk3 has an answer sheet and an answer example instead of journal lines, so it loads into
    /// gqdata rather than qdata.
    /// </summary>
    const string Bk3 = "!INFORMATION\r\n2019 6 NI 3 2 1 2\r\n!QUESTION\r\n残高を答えよ\r\n!COMMENT\r\n解説\r\n!ANSWER_1\r\n解答用紙\r\n!ANSWER_2\r\n解答例\r\n";

    static ManegedBoki Load(string patterns)
    {
        string config = TestFolder.Make("classificationBK.txt", Accounts, "tagreplace2.txt", "[店] 東京商店,大阪商店\r\n", "patternBK.txt", patterns);
        // fe.txt is an information-exam file. The qdata and gqdata counts asserted below show that
        // it lands in neither.
        string data = TestFolder.Make("bk1.txt", Bk1, "bk2.txt", Bk2, "bk3.txt", Bk3,
            "fe.txt", "!INFORMATION\r\n2019 H FE AM 1\r\n1 2 3\r\n2\r\n!QUESTION\r\n問題\r\n");
        ManegedBoki m = new ManegedBoki();
        m.ReadConfig(config);
        m.SetQuestionData(data);
        return m;
    }

    [Fact]
    public void ConvertQuestionAmReadsAlternativesAndRejectsUnknownAccountsAndUnequalSides()
    {
        // ConvertQuestionAM is called directly here, so this pattern only has to load.
        ManegedBoki m = Load("!p\r\nPM 1\r\n*,1,1\r\n");
        InfoSiwake info = new InfoSiwake() { Grade = 3, Year = 2019, Month = 6, SNum = 4 };
        // lines splits a whole journal file on CRLF. The text passed in becomes the block after
        // !ANSWER.
        Func<string, string[]> lines = text => Journal("2019 6 NI 3 1 4 1", text).Split(new[] { "\r\n" }, StringSplitOptions.None);

        QuestionSiwake q = m.ConvertQuestionAM(info, lines("dr 仕入 100\r\ncr 前払金 100\r\n!ANSWER_2\r\ndr 仕入 100\r\ncr 前渡金 100\r\n"), 2);

        // Answer[0] is the main answer and Answer[1] the !ANSWER_2 alternative. dr lines get
        // Switch true and cr lines false, and 前渡金 resolves to codes 1 9 from the table.
        Assert.Equal(2, q.Answer.Count);
        Assert.Equal(new[] { true, false }, q.Answer[1].Select(a => a.Switch));
        Assert.Equal(new[] { 1, 9 }, new[] { q.Answer[1][1].ACCode.G1, q.Answer[1][1].ACCode.G2 });
        // An account name absent from classificationBK.txt throws AccountNotFindException. Debits
        // of 100 against credits of 90 throw BookKeepNotEqualValueException, and so does an
        // unbalanced alternative even when the main answer balances.
        Assert.Throws<ManegedBoki.AccountNotFindException>(() => m.ConvertQuestionAM(info, lines("dr 仕入 100\r\ncr 謎の勘定 100\r\n"), 2));
        Assert.Throws<ManegedBoki.BookKeepNotEqualValueException>(() => m.ConvertQuestionAM(info, lines("dr 仕入 100\r\ncr 現金 90\r\n"), 2));
        Assert.Throws<ManegedBoki.BookKeepNotEqualValueException>(() =>
            m.ConvertQuestionAM(info, lines("dr 仕入 100\r\ncr 現金 100\r\n!ANSWER_2\r\ndr 仕入 100\r\ncr 現金 10\r\n"), 2));
    }

    [Fact]
    public void PatternEntriesPickByLevelByExamAndByAccountSkippingOtherExamsFiles()
    {
        // !level picks level 1 and !exam picks NI2. !account picks the file whose answer uses
        // 支払手形. !trim's range 5-1 is swapped to 1-5 but needsNum 1 keeps one. !pm selects Bk3 with
        // "2 1,NI3,1".
        ManegedBoki m = Load("!level\r\nAM 5 5\r\n*,1,5\r\n!exam\r\nAM 5 5\r\n*,NI2,5\r\n!account\r\nAM 5 5\r\n支払手形,1-5,5\r\n" +
            "!trim\r\nAM 1 5\r\n*,5-1,5\r\n!pm\r\nPM 1\r\n2 1,NI3,1\r\n");

        // The two journal files fill qdata and Bk3 alone fills gqdata.
        Assert.Equal(new[] { 2, 1 }, new[] { m.qdata.Length, m.gqdata.Length });
        Assert.Equal(new[] { 1 }, m.GetPlayQuestionOfPatternAM(0).Select(q => q.Info.SNum));
        Assert.Equal(new[] { 2 }, m.GetPlayQuestionOfPatternAM(1).Select(q => q.Info.SNum));
        Assert.Equal(new[] { 2 }, m.GetPlayQuestionOfPatternAM(2).Select(q => q.Info.SNum));
        Assert.Single(m.GetPlayQuestionOfPatternAM(3));
        // Loaded text blocks end with a single \n in place of the file's CRLF.
        Assert.Equal("解答例\n", m.GetPlayQuestionOfPatternPM(4).Single().Answer_2);
        // [店] becomes one of the comma-separated choices from tagreplace2.txt, so either shop name
        // may appear.
        Assert.Matches("^(東京商店|大阪商店)から仕入れた。\n$", m.GetPlayQuestionOfPatternAM(0)[0].Body);
    }

    [Fact]
    public void AccountListAddsTheOtherAccountOfAPairAndPadsToFivesOrNeedsIndicateAccounts()
    {
        // The second number on the AM line is needsIndicateAccounts: 0 for !five and 12 for
        // !twelve.
        ManegedBoki m = Load("!five\r\nAM 1 0\r\n*,1,1\r\n!twelve\r\nAM 1 12\r\n*,1,1\r\n");
        Func<int, string[]> list = i =>
        {
            // Collects the account names printed in the width-100 cells of the question page.
            string page = m.GetTestPrintAM(m.GetPlayQuestionOfPatternAM(i), true, false, true, "仕訳").Question;
            return Regex.Matches(page, "<td class=\"noline width-100\">([^<]*)</td>").Cast<Match>().Select(x => x.Groups[1].Value).ToArray();
        };

        string[] five = list(0), twelve = list(1);

        // With 0 the list still holds five names, and with 12 it holds twelve. 仕入 and 買掛金 from
        // Bk1's answer appear with no duplicates, and 売掛金 is expected as well although Bk1's
        // answer does not use it.
        Assert.Equal(5, five.Length);
        Assert.Equal(12, twelve.Length);
        foreach (string[] names in new[] { five, twelve })
        {
            Assert.Equal(names.Length, names.Distinct().Count());
            Assert.Contains("仕入", names);
            Assert.Contains("買掛金", names);
            Assert.Contains("売掛金", names);
        }
    }

    [Fact]
    public void AnswerExamplePrintsDebitsThenCreditsAndAlternativeAnswers()
    {
        ManegedBoki m = Load("!exam\r\nAM 5 5\r\n*,NI2,5\r\n");

        // Only Bk2 matches NI2, so the page shows its answer example.
        string page = m.GetTestPrintAM(m.GetPlayQuestionOfPatternAM(0), true, true, false, "仕訳").Question;

        // Each side's lines share one cell joined by <br>, with amounts in thousands separators.
        // The alternative answer gets its own row marked 別解, and the source line is built from
        // Bk2's info.
        Assert.Contains("<td>問1</td><td class=\"txt-center\">仕入</td><td class=\"txt-right\">100,000</td>" +
            "<td class=\"txt-center\">前払金<br>支払手形</td><td class=\"txt-right\">40,000<br>60,000</td>", page);
        Assert.Contains("<td>問1<br>別解</td><td class=\"txt-center\">仕入</td><td class=\"txt-right\">100,000</td><td class=\"txt-center\">前渡金<br>支払手形</td>", page);
        Assert.Contains("(2020 2月 日商2級  問2)<br>", page);
    }
}
