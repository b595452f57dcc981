/*
 * Checks that Pattern.GetPattern reads a comment line, a reversed level range, an exam code and an
 * afternoon block. Also checks that ManegedBoki.ReadConfig turns account names in patternBK.txt
 * into codes and splits replacement choices on commas.
 */
using QCreater;
using Xunit;

public class PatternTests
{
    [Fact]
    public void GetPatternReadsHeadersCommentLevelRangesAndExamCodes()
    {
        string dir = TestFolder.Make("pattern.txt",
            "!午前\r\n// comment\r\nAM 3\r\n1 2 3 4,4-2,2/*,FE,1\r\n!午後\r\nPM 1\r\n2 5,3,1\r\n");

        Pattern[] p = Pattern.GetPattern(dir);

        Assert.Equal(2, p.Length);
        Assert.Equal("午前", p[0].Name);
        Assert.Equal(TypeTime.AM, p[0].TTime);
        Assert.Equal(3, p[0].needsNum);
        PetternParam level = p[0].Param[0][0], exam = p[0].Param[0][1];
        Assert.Equal(new[] { 1, 2, 3, 4 }, new[] { level.G1, level.G2, level.G3, level.G4 });
        Assert.Equal(new[] { 2, 4, 2 }, new[] { level.minLevel, level.maxLevel, level.Num });
        Assert.Equal(TypeExam.ALL, level.typeExam);
        Assert.Equal(new[] { -1, -1, 0, 0 }, new[] { exam.G1, exam.G2, exam.minLevel, exam.maxLevel });
        Assert.Equal(TypeExam.FE, exam.typeExam);
        Assert.Equal(TypeTime.PM, p[1].TTime);
        // With only two tags G3 stays -1, and the single level 3 sets both min and max.
        Assert.Equal(new[] { 2, 5, -1, 3, 3 }, new[] { p[1].Param[0][0].G1, p[1].Param[0][0].G2, p[1].Param[0][0].G3, p[1].Param[0][0].minLevel, p[1].Param[0][0].maxLevel });
    }

    [Fact]
    public void BokiReadConfigTurnsAccountNamesIntoCodes()
    {
        string dir = TestFolder.Make(
            "classificationBK.txt", "1 1 現金\r\n1 5 売掛金\r\n",
            "tagreplace2.txt", "[店] 東京商店,大阪商店\r\n",
            "patternBK.txt", "!仕訳\r\n// comment\r\nAM 2 10\r\n売掛金,4-2,1/*,NI3,1\r\n!第２問\r\nPM 1\r\n2 1,3,1\r\n");
        ManegedBoki m = new ManegedBoki();

        m.ReadConfig(dir);

        PatternBoki p = m.pattern[0];
        Assert.Equal("仕訳", p.Name);
        Assert.Equal(new[] { 2, 10 }, new[] { p.needsNum, p.needsIndicateAccounts });
        PetternParamBoki account = p.Param[0][0], exam = p.Param[0][1];
        Assert.Equal(new[] { 1, 5, 2, 4 }, new[] { account.G1, account.G2, account.minLevel, account.maxLevel });
        // An account entry with a level range leaves typeExam at NLA, while the NI3 entry keeps G1
        // and G2 at -1.
        Assert.Equal(TypeExamBOKI.NLA, account.typeExam);
        Assert.Equal(new[] { -1, -1 }, new[] { exam.G1, exam.G2 });
        Assert.Equal(TypeExamBOKI.NI3, exam.typeExam);
        Assert.Equal(TypeTime.PM, m.pattern[1].TTime);
        // A boki rule's after is an array split from the comma-separated choices.
        Assert.Equal(new[] { "東京商店", "大阪商店" }, m.tagrep[0].after);
    }
}
