/*
 * Builds bookkeeping quizzes. It loads account classifications, question patterns and replacement
 * keywords, then parses question text files into two caches: journal-entry questions and other
 * questions. It draws random sets of questions by pattern and renders them as a printable HTML
 * test, along with a comma-separated answer record. ReadConfig or SetConfig must fill classes
 * before SetQuestionData runs, because parsing a journal-entry answer looks up each account name
 * in classes. GetPlayQuestionOfPatternAM leaves account frequencies and a minimum list size in
 * fields that GetAccountList reads when GetTestPrintAM is asked for an account list.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace QCreater
{
    /// <summary>
    /// Keeps the configuration and question caches in public fields, so a caller can read or swap
    /// them between calls. The play-time fields are overwritten by each journal-entry draw.
    /// </summary>
    public class ManegedBoki
    {
        /// <summary>
        /// One generator shared by every random choice in this class: question picks, tag
        /// replacements, trimming and account-list padding.
        /// </summary>
        private System.Random r;
        /// <summary>
        /// The constructor fills this with each of the 24 orderings of the indices 0 to 3, one
        /// ordering per row.
        /// </summary>
        int[][] pselected;
        /// <summary>AccountNotFindException class</summary>
        ///	<remarks>
        ///	勘定科目が見つからない場合に発生する
        ///	</remarks>
        public class AccountNotFindException : Exception
        {
            public AccountNotFindException()
            {
            }

            public AccountNotFindException(string message)
                : base(message)
            {
            }

            public AccountNotFindException(string message, Exception inner)
                : base(message)
            {
            }
        }
        /// <summary>BookKeepNotEqualValueException class</summary>
        ///	<remarks>
        ///	貸借が一致しなかった場合に発生する
        ///	</remarks>
        public class BookKeepNotEqualValueException : Exception
        {
            public BookKeepNotEqualValueException()
            {
            }

            public BookKeepNotEqualValueException(string message)
                : base(message)
            {
            }

            public BookKeepNotEqualValueException(string message, Exception inner)
                : base(message)
            {
            }
        }
        /// <summary>
        /// 作問に使われる正解情報のキャッシュ
        /// </summary>
        public QuestionSiwake[] qdata;
        /// <summary>
        /// 作問に使われる正解情報のキャッシュ（仕訳以外の問題）
        /// </summary>
        public QuestionSimple[] gqdata;
        /// <summary>
        /// 作問に使われる勘定科目情報のキャッシュ
        /// </summary>
        public ClassificationsAC classes;
        /// <summary>
        /// 問題パターンのキャッシュ
        /// </summary>
        public PatternBoki[] pattern;
        /// <summary>
        /// 禁則キーワードのキャッシュ
        /// 問題文に現れた場合に置き換える文字との組ごとの配列Tag
        /// </summary>
        public TagReplaceBoki[] tagrep;

        /// <summary>
        /// 勘定科目と出題回数 プレイで使用する
        /// </summary>
        Dictionary<TagSiwake, int> playAccountCounts;
        /// <summary>
        /// Minimum number of accounts for the printed account list. GetPlayQuestionOfPatternAM
        /// copies it from the drawn pattern, and GetAccountList reads it.
        /// </summary>
        int needsIndicateAccounts;

        public ManegedBoki()
        {
            // Nothing is loaded here. ReadConfig or SetConfig, and then SetQuestionData, must run
            // before any draw or print.
            r = new System.Random();
            pselected = new int[24][];
            pselected[0] = new int[] { 0, 1, 2, 3 };
            pselected[1] = new int[] { 0, 1, 3, 2 };
            pselected[2] = new int[] { 0, 2, 1, 3 };
            pselected[3] = new int[] { 0, 2, 3, 1 };
            pselected[4] = new int[] { 0, 3, 1, 2 };
            pselected[5] = new int[] { 0, 3, 2, 1 };
            pselected[6] = new int[] { 1, 0, 2, 3 };
            pselected[7] = new int[] { 1, 0, 3, 2 };
            pselected[8] = new int[] { 1, 2, 0, 3 };
            pselected[9] = new int[] { 1, 2, 3, 0 };
            pselected[10] = new int[] { 1, 3, 0, 2 };
            pselected[11] = new int[] { 1, 3, 2, 0 };
            pselected[12] = new int[] { 2, 1, 0, 3 };
            pselected[13] = new int[] { 2, 1, 3, 0 };
            pselected[14] = new int[] { 2, 0, 1, 3 };
            pselected[15] = new int[] { 2, 0, 3, 1 };
            pselected[16] = new int[] { 2, 3, 1, 0 };
            pselected[17] = new int[] { 2, 3, 0, 1 };
            pselected[18] = new int[] { 3, 1, 2, 0 };
            pselected[19] = new int[] { 3, 1, 0, 2 };
            pselected[20] = new int[] { 3, 2, 1, 0 };
            pselected[21] = new int[] { 3, 2, 0, 1 };
            pselected[22] = new int[] { 3, 0, 1, 2 };
            pselected[23] = new int[] { 3, 0, 2, 1 };
        }
        /// <summary>
        /// 設定フォルダから勘定科目、問題パターン、置き換えキーワードを読み込む
        /// </summary>
        public void ReadConfig(string sfolder)
        {
            // The three configuration sets come from the same folder. Patterns are patched in
            // place below using classes, so classes must be loaded first.
            classes = ClassificationsAC.GetClassifications(sfolder);
            pattern = PatternBoki.GetPattern(sfolder);
            tagrep = TagReplaceBoki.GetTagReplace(sfolder);
            LargeClassification lc;
            // Walks every parameter of every group of every pattern. A parameter that names an
            // account gets its G1/G2 overwritten with that account's TCode/LCode, which is what
            // the draw filters pass to GetAC.
            foreach (PatternBoki p in pattern)
            {
                foreach (PetternParamBoki[] prms in p.Param)
                {
                    foreach (PetternParamBoki prm in prms)
                    {
                        // 勘定科目名が指定されている場合はコードに変換する
                        if (prm.ACName != null && prm.ACName.Length > 0)
                        {
                            lc = classes.GetLargeClassification(prm.ACName);
                            prm.G1 = lc.TCode;
                            prm.G2 = lc.LCode;
                        }
                    }
                }
            }
        }
        public void SetConfig(ConfigBOKI rec)
        {
            // A null record leaves the current configuration as it is rather than clearing it.
            if (rec == null)
                return;
            // pattern and tagrep take the record's array references, so later changes to those
            // arrays through either side are seen by both.
            classes = rec.classes;
            pattern = rec.pattern;
            tagrep = rec.tagrep;
        }
        public ConfigBOKI GetConfig()
        {
            // The arrays are handed out without copying. setTag later writes into the same tagrep
            // entries the caller holds.
            return new ConfigBOKI() { classes = classes, pattern = pattern, tagrep = tagrep };
        }
        /// <summary>
        /// 0以上max未満の重複しない乱数をnum個返す
        /// </summary>
        private int[] GetRandom(int num, int max)
        {
            // Clamps the count to the pool size so the loop below can finish. Asking for 5 from a
            // pool of 3 returns all 3 in random order, and a pool of 0 returns an empty array.
            if (max < num)
                num = max;
            int[] res = new int[num];
            bool[] used = new bool[max];
            int cnt = 0;
            // Rejection sampling: a number already used is drawn again. For num 3 and max 5, the
            // result is three distinct values in 0..4.
            while (cnt < num)
            {
                int n = r.Next(0, max);
                if (used[n])
                    continue;
                res[cnt] = n;
                used[n] = true;
                cnt++;
            }
            return res;
        }
        public QuestionSiwake[] GetPlayQuestionOfPatternAM(int i)
        {
            List<QuestionSiwake> resq = new List<QuestionSiwake>();
            // i indexes pattern directly and must be in range.
            PatternBoki p = pattern[i];
            // Reset on every call, so the frequencies and list size that GetAccountList uses
            // belong to the latest draw.
            playAccountCounts = new Dictionary<TagSiwake, int>();
            needsIndicateAccounts = p.needsIndicateAccounts;
            // Each Param entry is a group of alternative parameter sets. One set is chosen at
            // random per group, then ps.Num questions are drawn for it.
            for (int n = 0; n < p.Param.Length; n++)
            {
                int j = r.Next(0, p.Param[n].Length);
                var ps = p.Param[n][j];
                QuestionSiwake[] qs;
                // NLA selects practice questions by BaseLevel range. Any other exam type selects
                // questions of exactly that type and ignores the level range. In both branches, a
                // non-negative G2 also requires GetAC to accept the account G1/G2.
                if (ps.typeExam == TypeExamBOKI.NLA)
                {
                    if (ps.G2 >= 0)
                        qs = qdata.Where(
                            x => x.GetAC(ps.G1, ps.G2) &&
                                x.Info.BaseLevel >= ps.minLevel && x.Info.BaseLevel <= ps.maxLevel
                            ).ToArray();
                    else
                        qs = qdata.Where(
                            x => x.Info.BaseLevel >= ps.minLevel && x.Info.BaseLevel <= ps.maxLevel
                            ).ToArray();
                }
                else
                {
                    if (ps.G2 >= 0)
                        qs = qdata.Where(
                            x => x.GetAC(ps.G1, ps.G2) && x.Info.EType == ps.typeExam
                        ).ToArray();
                    else
                        qs = qdata.Where(
                            x => x.Info.EType == ps.typeExam
                        ).ToArray();
                }
                // Tallies accounts over the whole filtered pool, not only over the questions
                // picked below, so accounts common in the pattern's scope weigh more as
                // distractors.
                GetAccountCount(ref qs);
                // An empty pool yields no indexes, so that group adds nothing.
                int[] qnumbers = GetRandom(ps.Num, qs.Length);
                for (int k = 0; k < qnumbers.Length; k++)
                {
                    // A question already taken by an earlier group (same year, month, grade, LNum,
                    // SNum and exam type) is skipped. Overlapping groups can therefore leave the
                    // total below the sum of their Num values.
                    if (!resq.Exists(one =>
                        one.Info.Year == qs[qnumbers[k]].Info.Year &&
                        one.Info.Month == qs[qnumbers[k]].Info.Month &&
                        one.Info.Grade == qs[qnumbers[k]].Info.Grade &&
                        one.Info.LNum == qs[qnumbers[k]].Info.LNum &&
                        one.Info.SNum == qs[qnumbers[k]].Info.SNum &&
                        one.Info.EType == qs[qnumbers[k]].Info.EType
                        ))
                        resq.Add(qs[qnumbers[k]]);
                }
            }
            // Removes random questions until at most needsNum remain, keeping the order of the
            // rest. If fewer were drawn, nothing is added to make up the count.
            while (p.needsNum < resq.Count)
                resq.RemoveAt(r.Next(0, resq.Count));
            for (int n = 0; n < resq.Count; n++)
            {
                // Picks a fresh replacement for every tag before each question, so different
                // questions can get different wording. Body and BodyComment share the same choice,
                // so the explanation matches the question text. The replacement goes into a copy,
                // so the loaded question keeps its tags for later draws.
                resq[n] = new QuestionSiwake() { Info = resq[n].Info, Body = resq[n].Body, BodyComment = resq[n].BodyComment, Answer = resq[n].Answer };
                setTag();
                replaceTag(ref resq[n].Body);
                replaceTag(ref resq[n].BodyComment);
            }
            return resq.ToArray();
        }
        private void GetAccountCount(ref QuestionSiwake[] q)
        {
            // Counts every line of every answer, alternatives included, so an account used twice
            // in one question adds 2. Keys are ACCode values, so grouping follows how TagSiwake
            // compares as a dictionary key.
            for (int i = 0; i < q.Length; i++)
            {
                for (int k = 0; k < q[i].Answer.Count; k++)
                {
                    for (int j = 0; j < q[i].Answer[k].Length; j++)
                    {
                        if (playAccountCounts.ContainsKey(q[i].Answer[k][j].ACCode))
                            playAccountCounts[q[i].Answer[k][j].ACCode]++;
                        else
                            playAccountCounts.Add(q[i].Answer[k][j].ACCode, 1);
                    }
                }
            }
        }
        /// <summary>
        /// Picks one replacement at random from each entry's after list and stores it in that
        /// shared entry's enter field, which replaceTag then reads. Each after list must be
        /// non-empty.
        /// </summary>
        private void setTag()
        {
            for (int i = 0; i < tagrep.Length; i++)
            {
                tagrep[i].enter = tagrep[i].after[r.Next(0, tagrep[i].after.Length)];
            }
        }
        /// <summary>
        /// Entries are applied in tagrep order, so text inserted by an earlier entry can be matched
        /// by a later one. A null text stays null.
        /// </summary>
        private void replaceTag(ref string htmlsource)
        {
            if (htmlsource == null)
                return;

            for (int i = 0; i < tagrep.Length; i++)
            {
                // Replacement continues until no occurrence of before remains in the text, or
                // stops after one pass when the chosen replacement itself holds before.
                while (htmlsource.IndexOf(tagrep[i].before) != -1)
                {
                    htmlsource = htmlsource.Replace(tagrep[i].before, tagrep[i].enter);
                    if (tagrep[i].enter.Contains(tagrep[i].before))
                        break;
                }
            }
        }
        /// <summary>
        /// Mirrors the journal-entry draw over gqdata, except that G1 and G2 match the question's
        /// own LNum and SNum, and a non-negative G1 alone narrows the pool to one LNum. There is no
        /// duplicate check, tag replacement or account counting here.
        /// </summary>
        public QuestionSimple[] GetPlayQuestionOfPatternPM(int i)
        {
            List<QuestionSimple> resq = new List<QuestionSimple>();
            PatternBoki p = pattern[i];
            for (int n = 0; n < p.Param.Length; n++)
            {
                int j = r.Next(0, p.Param[n].Length);
                var ps = p.Param[n][j];
                QuestionSimple[] qs;
                // 詳細でない場合（標準問題）
                if (ps.typeExam == TypeExamBOKI.NLA)
                {
                    if (ps.G2 >= 0)
                        qs = gqdata.Where(
                            x => x.Info.LNum == ps.G1 && x.Info.SNum == ps.G2 &&
                            x.Info.BaseLevel >= ps.minLevel && x.Info.BaseLevel <= ps.maxLevel
                            ).ToArray();
                    else if (ps.G1 >= 0)
                        qs = gqdata.Where(
                            x => x.Info.LNum == ps.G1 &&
                            x.Info.BaseLevel >= ps.minLevel && x.Info.BaseLevel <= ps.maxLevel
                            ).ToArray();
                    else
                        qs = gqdata.Where(
                            x => x.Info.BaseLevel >= ps.minLevel && x.Info.BaseLevel <= ps.maxLevel
                            ).ToArray();
                }
                // 日商検定などの本番問題
                else
                {
                    if (ps.G2 >= 0)
                        qs = gqdata.Where(
                            x => x.Info.LNum == ps.G1 && x.Info.SNum == ps.G2 && x.Info.EType == ps.typeExam
                        ).ToArray();
                    else if (ps.G1 >= 0)
                        qs = gqdata.Where(
                            x => x.Info.LNum == ps.G1 && x.Info.EType == ps.typeExam
                        ).ToArray();
                    else
                        qs = gqdata.Where(
                            x => x.Info.EType == ps.typeExam
                        ).ToArray();
                }

                // Same clamped distinct draw as above; an empty pool contributes nothing.
                int[] qnumbers = GetRandom(ps.Num, qs.Length);
                for (int k = 0; k < qnumbers.Length; k++)
                {
                    resq.Add(qs[qnumbers[k]]);
                }
            }
            // Trims randomly down to needsNum, as in the journal-entry draw.
            while (p.needsNum < resq.Count)
                resq.RemoveAt(r.Next(0, resq.Count));
            return resq.ToArray();
        }
        /// <summary>テスト印刷を行う（借方貸方形式）</summary>
        /// <remarks>
        /// 借方貸方形式で解答例が記載された解答、解答用紙、
        /// 出典のみを明記した出典等のページをHTML形式にして文字列で返す
        /// </remarks>
        /// <param name="q">表示用に伝えられた問題のリスト</param>
        public resPrintdata GetTestPrintAM(QuestionSiwake[] q, bool qd1, bool qd2, bool aclst, string examName)
        {
            //返り値（string型と思ったが、紙面の指定がしにくいので覚悟を決めた）
            resPrintdata resq;
            resq = new resPrintdata();

            //string型は加筆性の点で使えないのでList<char>にした
            List<char> textq;
            textq = new List<char>();
            List<char> textans;
            textans = new List<char>();

            // textans is a comma-separated record. It has three header rows carrying the print
            // time (in the current culture's default format) and the exam name, then one row per
            // question.
            textans.AddRange("TIME," + DateTime.Now + ",,,,,Person1,Person2,Person3,Person4\r\n");
            textans.AddRange("EXAMNAME," + examName + ",,,,ID\r\n");
            textans.AddRange(",,,,,NAME\r\n");
            textq.AddRange("<!DOCTYPE html>\n");
            textq.AddRange("<html>\n");
            textq.AddRange("<head>\n");
            textq.AddRange("<link href=\"base.css\" rel=\"stylesheet\" type=\"text/css\">\n");
            textq.AddRange("</head>\n");
            textq.AddRange("<body>\n");
            // Stays empty unless an account list is requested. The alternative-answer filter below
            // treats an empty list as no restriction.
            List<TagSiwake> acnames = new List<TagSiwake>();
            if (aclst)
            {
                textq.AddRange("<p>次の各取引について仕訳しなさい。ただし、勘定科目は次の中から最も適切と思われるものを選ぶこと。</p>");
                // Reads the counts and list size left by GetPlayQuestionOfPatternAM, so a draw
                // must come before a print with aclst set.
                acnames = GetAccountList(q);
                textq.AddRange("<p><table class=\"nearpadding txt-center\">\n");
                // Lays accounts out five per row: a row opens at indexes 0, 5, 10 and closes at 4,
                // 9, 14. GetAccountList usually pads to a multiple of five, so the last row is
                // normally complete.
                for (int i = 0; i < acnames.Count; i++)
                {
                    if (i % 5 == 0)
                        textq.AddRange("<tr>");
                    // Looks up the display name by code and takes the first match. Each listed
                    // code is expected to exist in classes.LargeClass.
                    string buff = classes.LargeClass.Where(one => one.TCode == acnames[i].G1 && one.LCode == acnames[i].G2).Select(one => one.LName).ToArray()[0];
                    // Names longer than seven characters get a smaller font to fit the fixed-width
                    // cell.
                    if (buff.Length > 7)
                        buff = "<span class=\"txt-small\">" + buff + "</span>";
                    textq.AddRange("<td class=\"noline width-100\">" + buff + "</td>");
                    if (i % 5 == 4)
                        textq.AddRange("</tr>\n");
                }
                textq.AddRange("</table></p>\n");
            }
            else
                textq.AddRange("<p>次の各取引について仕訳しなさい。</p>");
            for (int i = 0; i < q.Length; i++)
            {
                // Answer record row: year, month, exam type, grade, LNum, SNum and the 1-based
                // question number.
                textans.AddRange(q[i].Info.Year + "," + q[i].Info.Month + "," + q[i].Info.EType + "," + q[i].Info.Grade + "," + q[i].Info.LNum + "," + q[i].Info.SNum + "," + (i + 1).ToString() + "\r\n");
                textq.AddRange("<article>\n");
                textq.AddRange("<div class=\"pb-avoid\">\n");
                // qd2 prefixes each question with its source: year, month, exam body label, grade
                // and SNum. Exam types other than those listed get no body label.
                if (qd2)
                {
                    string buff = q[i].Info.Year + " ";
                    buff += q[i].Info.Month + "月 ";
                    if (q[i].Info.EType == TypeExamBOKI.NI2 || q[i].Info.EType == TypeExamBOKI.NI3)
                        buff += "日商";
                    else if (q[i].Info.EType == TypeExamBOKI.ZS1 || q[i].Info.EType == TypeExamBOKI.ZS2 || q[i].Info.EType == TypeExamBOKI.ZS3)
                        buff += "全商";
                    else if (q[i].Info.EType == TypeExamBOKI.OG2)
                        buff += "オリ";
                    buff += q[i].Info.Grade + "級 ";
                    buff += " 問" + q[i].Info.SNum;
                    textq.AddRange("(" + buff + ")<br>\n");
                    textq.AddRange("<b>問" + (i + 1).ToString() + "</b>　" + q[i].Body + "\n");
                }
                else
                {
                    textq.AddRange("<b>問" + (i + 1).ToString() + "</b>　" + q[i].Body + "\n");
                }
                textq.AddRange("</div>\n");
                textq.AddRange("</article>\n");
            }
            textq.AddRange("<hr class=\"pagebreak\">\n");
            textq.AddRange("<p>解答例</p>\n");
            // i only advances inside the inner loop, so each table holds up to 20 questions and
            // the next 20 start a new table. For example, 45 questions give tables of 20, 20 and
            // 5. Alternative answers add rows but still count as one question of the 20.
            for (int i = 0; i < q.Length; )
            {
                textq.AddRange("<table class=\"inline nearpadding margin-right\">\n");
                textq.AddRange("<tr class=\"txt-center\"><th rowspan=\"2\">問番号</th><th colspan=\"2\">借方</th><th colspan=\"2\">貸方</td></tr>\n");
                textq.AddRange("<tr class=\"txt-center\"><th class=\"width-120\">勘定科目</th><th class=\"width-75\">金額</th><th class=\"width-120\">勘定科目</th><th class=\"width-75\">金額</th></tr>");
                for (int j = 0; j < 20; j++)
                {
                    if (i >= q.Length)
                        break;
                    // Answer[0] is the main answer; each later entry is an alternative and is
                    // labelled 別解.
                    for (int k = 0; k < q[i].Answer.Count; k++)
                    {
                        textq.AddRange("<tr>");
                        if (k == 0)
                            textq.AddRange("<td>問" + (i + 1).ToString() + "</td><td class=\"txt-center\">");
                        else
                        {
                            // 別解に勘定科目一覧にない勘定科目が含まれる場合は、
                            // それ以降の別解を表示しない
                            if (acnames.Count > 0)
                            {
                                // Counts the lines of alternative k whose account appears in the
                                // shown list. With 3 lines and only 2 found, ansmax 3 exceeds mchk
                                // 2, and the break ends output for this alternative and every
                                // later one of the question.
                                int mchk = 0;
                                int ansmax;

                                for (ansmax = 0; ansmax < q[i].Answer[k].Length; ansmax++)
                                {
                                    for (int j2 = 0; j2 < acnames.Count; j2++)
                                    {
                                        if (q[i].Answer[k][ansmax].ACCode.G1 == acnames[j2].G1 &&
                                            q[i].Answer[k][ansmax].ACCode.G2 == acnames[j2].G2)
                                        {
                                            mchk++;
                                            break;
                                        }
                                    }
                                }
                                if (ansmax > mchk)
                                    break;
                            }


                            textq.AddRange("<td>問" + (i + 1).ToString() + "<br>別解</td><td class=\"txt-center\">");
                        }
                        var ans = q[i].Answer[k];
                        textq.AddRange(ans[0].ACName);
                        // The amount loops repeat the walks of the name loops, so names and
                        // amounts stay aligned line by line. Amounts get thousands separators:
                        // 150000 prints as 150,000.
                        int s;
                        for (s = 1; s < ans.Length && ans[s].Switch; s++)
                        {
                            textq.AddRange("<br>" + ans[s].ACName);
                        }
                        textq.AddRange("</td><td class=\"txt-right\">");
                        textq.AddRange(ans[0].Value.ToString("#,0"));
                        for (s = 1; s < ans.Length && ans[s].Switch; s++)
                        {
                            textq.AddRange("<br>" + ans[s].Value.ToString("#,0"));
                        }
                        textq.AddRange("</td><td class=\"txt-center\">");
                        // s2 records where the credit run starts so the amount column can restart
                        // there. Each answer therefore needs at least one line after its debit
                        // run.
                        int s2 = s;
                        textq.AddRange(ans[s++].ACName);
                        for (; s < ans.Length; s++)
                        {
                            textq.AddRange("<br>" + ans[s].ACName);
                        }
                        textq.AddRange("</td><td class=\"txt-right\">");
                        s = s2;
                        textq.AddRange(ans[s++].Value.ToString("#,0"));
                        for (; s < ans.Length; s++)
                        {
                            textq.AddRange("<br>" + ans[s].Value.ToString("#,0"));
                        }
                        textq.AddRange("</td></tr>\n");
                    }
                    i++;
                }
                textq.AddRange("</table>\n");
            }
            textq.AddRange("<br>\n");
            textq.AddRange("<hr class=\"pagebreak\">\n");
            textq.AddRange("<p>解答用紙</p>\n");
            // The answer sheet uses the same 20-per-table split, with one blank row per question
            // whatever its alternatives. The three <br> give writing room in the debit name cell.
            for (int i = 0; i < q.Length; )
            {
                textq.AddRange("<table class=\"inline nearpadding margin-right\">\n");
                textq.AddRange("<tr class=\"txt-center\"><th rowspan=\"2\">問番号</th><th colspan=\"2\">借方</th><th colspan=\"2\">貸方</td></tr>\n");
                textq.AddRange("<tr class=\"txt-center\"><th class=\"width-120\">勘定科目</th><th class=\"width-75\">金額</th><th class=\"width-120\">勘定科目</th><th class=\"width-75\">金額</th></tr>");
                for (int j = 0; j < 20; j++)
                {
                    if (i >= q.Length)
                        break;
                    textq.AddRange("<tr>");
                    textq.AddRange("<td>問" + (i + 1).ToString() + "</td><td><br><br><br></td><td></td><td></td><td></td>");
                    i++;
                }
                textq.AddRange("</table>\n");
            }
            textq.AddRange("<br>\n");
            // 各問題の出典を印字します
            if (qd1)
            {
                // qd1 adds a sources section. It holds tables of up to 20 questions, with a page
                // break after every third table, and il1 counts the tables started so far.
                textq.AddRange("<hr class=\"pagebreak\">\n");
                textq.AddRange("<p>出典等（プログラムの都合上、一部問題を改題して出題しています）</p>\n");
                int il1 = 0;
                for (int i = 0; i < q.Length; il1++)
                {
                    textq.AddRange("<table class=\"inline margin-right txt-center\">\n");
                    textq.AddRange("<tr><th>問番号</th><th>出典</th></tr>\n");
                    for (int j = 0; j < 20; j++)
                    {
                        if (i >= q.Length)
                            break;
                        textq.AddRange("<tr>");
                        textq.AddRange("<td>問" + (i + 1).ToString() + "</td><td>");
                        string buff = "";
                        // NI and ZS questions show year, month and body label. OG2 shows a fixed
                        // original label instead of a date. Any other type, such as ZK, shows only
                        // grade and SNum.
                        if (q[i].Info.EType == TypeExamBOKI.NI2 || q[i].Info.EType == TypeExamBOKI.NI3)
                        {
                            buff = q[i].Info.Year + " ";
                            buff += q[i].Info.Month + "月 ";
                            buff += "日商";
                        }
                        else if (q[i].Info.EType == TypeExamBOKI.ZS1 || q[i].Info.EType == TypeExamBOKI.ZS2 || q[i].Info.EType == TypeExamBOKI.ZS3)
                        {
                            buff = q[i].Info.Year + " ";
                            buff += q[i].Info.Month + "月 ";
                            buff += "全商";
                        }
                        else if (q[i].Info.EType == TypeExamBOKI.OG2)
                        {
                            buff = "オリジナル ";
                        }
                        buff += q[i].Info.Grade + "級 ";
                        buff += " 問" + q[i].Info.SNum;
                        textq.AddRange(buff);
                        textq.AddRange("</td></tr>\n");
                        i++;
                    }
                    textq.AddRange("</table>\n");
                    if (il1 % 3 == 2)
                        textq.AddRange("<hr class=\"pagebreak\">\n");
                }
                textq.AddRange("<br>\n");
                // il1 now counts the tables, so the last one ended with a break when il1 % 3 == 0.
                // This adds the closing break in the other cases, so the explanations start on a
                // new page either way.
                if (il1 % 3 != 0)
                    textq.AddRange("<hr class=\"pagebreak\">\n");
            }
            else
                textq.AddRange("<hr class=\"pagebreak\">\n");

            // 解説の印字を増設します
            for (int i = 0; i < q.Length; i++)
            {
                // Prints only explanations longer than two characters, which skips sections
                // holding just one or two blank lines. Explanations follow one another with no
                // page break between them.
                if (q[i].BodyComment.Length > 2)
                {
                    string st1 = "";
                    st1 = " 問" + (i + 1).ToString() + "<br>";
                    st1 = st1 + q[i].BodyComment + "<br>";
                    textq.AddRange(st1);
                }
            }

            textq.AddRange("</body>\n");
            textq.AddRange("</html>\n");

            // Both outputs become strings only here, once the whole page and record are built.
            resq.Question = new string(textq.ToArray());
            resq.Answer = new string(textans.ToArray());
            return resq;
        }
        /// <summary>
        /// テスト印刷を行う（仕訳以外の問題）
        /// </summary>
        public resPrintdata GetTestPrintPM(QuestionSimple[] q, bool qd1, bool qd2, string examName)
        {
            //返り値（string型と思ったが、紙面の指定がしにくいので覚悟を決めた）
            resPrintdata resq;
            resq = new resPrintdata();

            //string型は加筆性の点で使えないのでList<char>にした
            List<char> textq;
            textq = new List<char>();
            List<char> textans;
            textans = new List<char>();

            // Same record layout as in GetTestPrintAM.
            textans.AddRange("TIME," + DateTime.Now + ",,,,,Person1,Person2,Person3,Person4\r\n");
            textans.AddRange("EXAMNAME," + examName + ",,,,ID\r\n");
            textans.AddRange(",,,,,NAME\r\n");
            textq.AddRange("<!DOCTYPE html>\n");
            textq.AddRange("<html>\n");
            textq.AddRange("<head>\n");
            textq.AddRange("<link href=\"base.css\" rel=\"stylesheet\" type=\"text/css\">\n");
            textq.AddRange("</head>\n");
            textq.AddRange("<body>\n");
            for (int i = 0; i < q.Length; i++)
            {
                textans.AddRange(q[i].Info.Year + "," + q[i].Info.Month + "," + q[i].Info.EType + "," + q[i].Info.Grade + "," + q[i].Info.LNum + "," + q[i].Info.SNum + "," + (i + 1).ToString() + "\r\n");
                textq.AddRange("<article>\n");
                textq.AddRange("<div class=\"pb-avoid\">\n");
                // These labels show LNum as the problem number, since these questions are told
                // apart by LNum. Only NI types get a body label.
                if (qd2)
                {
                    string buff = q[i].Info.Year + " ";
                    buff += q[i].Info.Month + "月 ";
                    if (q[i].Info.EType == TypeExamBOKI.NI2 || q[i].Info.EType == TypeExamBOKI.NI3)
                        buff += "日商";
                    buff += q[i].Info.Grade + "級 ";
                    buff += " 問" + q[i].Info.LNum;
                    textq.AddRange("(" + buff + ")<br>\n");
                    textq.AddRange("<b>問" + (i + 1).ToString() + "</b>　" + q[i].Body + "\n");
                }
                else
                {
                    textq.AddRange("<b>問" + (i + 1).ToString() + "</b>　" + q[i].Body + "\n");
                }
                textq.AddRange("</div>\n");
                textq.AddRange("</article>\n");
            }
            // Model answers come from Answer_2, one question per page. The 問1 heading is written
            // even when q is empty.
            textq.AddRange("<hr class=\"pagebreak\">\n");
            textq.AddRange("<p>解答例</p>\n");
            textq.AddRange("<b>問" + (1.ToString()) + "</b>\n");
            if (q.Length > 0)
                textq.AddRange(q[0].Answer_2);
            for (int i = 1; i < q.Length; i++)
            {
                textq.AddRange("<hr class=\"pagebreak\">\n");
                textq.AddRange("<b>問" + (i + 1).ToString() + "</b>\n");
                textq.AddRange(q[i].Answer_2);
            }
            textq.AddRange("<hr class=\"pagebreak\">\n");
            // Answer sheets come from Answer_1, paged the same way as the model answers.
            textq.AddRange("<p>解答用紙</p>\n");
            textq.AddRange("<b>問" + (1.ToString()) + "</b>\n");
            if (q.Length > 0)
                textq.AddRange(q[0].Answer_1);
            for (int i = 1; i < q.Length; i++)
            {
                textq.AddRange("<hr class=\"pagebreak\">\n");
                textq.AddRange("<b>問" + (i + 1).ToString() + "</b>\n");
                textq.AddRange(q[i].Answer_1);
            }
            textq.AddRange("<br>\n");
            // 各問題の出典を印字します
            if (qd1)
            {
                textq.AddRange("<hr class=\"pagebreak\">\n");
                textq.AddRange("<p>出典等（プログラムの都合上、一部問題を改題して出題しています）</p>\n");
                // Same table split and page breaks as the journal-entry sources, but with no
                // closing break, because each explanation below starts with its own.
                int il1 = 0;
                for (int i = 0; i < q.Length; il1++)
                {
                    textq.AddRange("<table class=\"inline margin-right txt-center\">\n");
                    textq.AddRange("<tr><th>問番号</th><th>出典</th></tr>\n");
                    for (int j = 0; j < 20; j++)
                    {
                        if (i >= q.Length)
                            break;
                        textq.AddRange("<tr>");
                        textq.AddRange("<td>問" + (i + 1).ToString() + "</td><td>");
                        string buff;
                        buff = q[i].Info.Year + " ";
                        buff += q[i].Info.Month + "月 ";
                        if (q[i].Info.EType == TypeExamBOKI.NI2 || q[i].Info.EType == TypeExamBOKI.NI3)
                            buff += "日商";
                        buff += q[i].Info.Grade + "級 ";
                        buff += " 問" + q[i].Info.LNum;
                        textq.AddRange(buff);
                        textq.AddRange("</td></tr>\n");
                        i++;
                    }
                    textq.AddRange("</table>\n");
                    if (il1 % 3 == 2)
                        textq.AddRange("<hr class=\"pagebreak\">\n");
                }
                textq.AddRange("<br>\n");
            }

            // 解説の印字を増設します
            for (int i = 0; i < q.Length; i++)
            {
                // Each explanation longer than two characters gets its own page and heading.
                if (q[i].BodyComment.Length > 2)
                {
                    textq.AddRange("<hr class=\"pagebreak\">\n");
                    textq.AddRange("<b>問" + (i + 1).ToString() + "（解説）</b><br>\n");
                    textq.AddRange(q[i].BodyComment + "<br>\n");
                }
            }

            textq.AddRange("</body>\n");
            textq.AddRange("</html>\n");
            resq.Question = new string(textq.ToArray());
            resq.Answer = new string(textans.ToArray());
            return resq;
        }
        // 問題文に添える勘定科目の一覧を作る
        private List<TagSiwake> GetAccountList(QuestionSiwake[] q)
        {
            // Starts from the accounts in each question's main answer only; alternatives add none.
            List<TagSiwake> tagsiwakes = new List<TagSiwake>();
            for (int i = 0; i < q.Length; i++)
            {
                for (int k = 0; k < q[i].Answer[0].Length; k++)
                {
                    tagsiwakes.Add(q[i].Answer[0][k].ACCode);
                }
            }

            // Entries at positions 2n and 2n+1 form confusable pairs. When exactly one account of
            // a pair appears in the answers, the other is added as a distractor; when both or
            // neither appear, nothing changes. Each name must resolve through
            // GetLargeClassification.
            List<LargeClassification> lstLc = new List<LargeClassification>();
            lstLc.Add(classes.GetLargeClassification("売掛金"));
            lstLc.Add(classes.GetLargeClassification("買掛金"));
            lstLc.Add(classes.GetLargeClassification("仮払金"));
            lstLc.Add(classes.GetLargeClassification("前払金"));
            lstLc.Add(classes.GetLargeClassification("仮受金"));
            lstLc.Add(classes.GetLargeClassification("前受金"));
            lstLc.Add(classes.GetLargeClassification("有価証券売却益"));
            lstLc.Add(classes.GetLargeClassification("有価証券売却損"));
            lstLc.Add(classes.GetLargeClassification("固定資産売却益"));
            lstLc.Add(classes.GetLargeClassification("固定資産売却損"));
            lstLc.Add(classes.GetLargeClassification("積送品"));
            lstLc.Add(classes.GetLargeClassification("未着品"));
            lstLc.Add(classes.GetLargeClassification("未着品"));
            lstLc.Add(classes.GetLargeClassification("受託販売"));
            lstLc.Add(classes.GetLargeClassification("受託販売"));
            lstLc.Add(classes.GetLargeClassification("受託買付"));
            for (int i = 0; i < lstLc.Count; i += 2)
            {
                bool isexist, isnotexist;
                isexist = tagsiwakes.Exists(one => one.G1 == lstLc[i].TCode && one.G2 == lstLc[i].LCode);
                isnotexist = tagsiwakes.Exists(one => one.G1 == lstLc[i + 1].TCode && one.G2 == lstLc[i + 1].LCode);
                if (isexist && !isnotexist)
                    tagsiwakes.Add(new TagSiwake(lstLc[i + 1]));
                else if (!isexist && isnotexist)
                    tagsiwakes.Add(new TagSiwake(lstLc[i]));
            }

            // Duplicates, as judged by Compare, are removed before padding is computed, so padding
            // counts distinct accounts.
            tagsiwakes = tagsiwakes.Distinct(new Compare()).ToList<TagSiwake>();
            //5の倍数になるようにあまり表示で端数を作る
            int pad = 5 - (tagsiwakes.Count % 5);
            if (tagsiwakes.Count + pad < needsIndicateAccounts)
                pad = needsIndicateAccounts - tagsiwakes.Count;

            //出題回数の多い勘定科目を優先的に提示する
            List<TagSiwake> key = playAccountCounts.Keys.ToList<TagSiwake>();
            List<int> val = playAccountCounts.Values.ToList<int>();
            // Drops candidates already listed. The walk runs backwards so each removal keeps key
            // and val aligned at the remaining indexes.
            for (int i = key.Count - 1; i >= 0; i--)
            {
                if (tagsiwakes.Exists(one => one.G1 == key[i].G1 && one.G2 == key[i].G2))
                {
                    key.Remove(key[i]);
                    val.RemoveAt(i);
                }
            }
            // Turns counts into running totals for weighted picking: counts 3, 1, 2 become 3, 4,
            // 6.
            for (int i = 1; i < val.Count; i++)
                val[i] = val[i] + val[i - 1];
            for (int i = 0; i < pad; i++)
            {
                // Each padding slot gets one of two picks. In 20% of cases, or when no weighted
                // candidates remain, it takes a uniformly random account not yet listed. Otherwise
                // it takes a frequency-weighted pick from the play counts.
                if (key.Count == 0 || r.NextDouble() < 0.2)
                {
                    LargeClassification lc;
                    do
                        lc = classes.LargeClass[r.Next(0, classes.LargeClass.Length)];
                    while (tagsiwakes.Exists(one => one.G1 == lc.TCode && one.G2 == lc.LCode));
                    tagsiwakes.Add(new TagSiwake(lc));
                }
                else
                {
                    // idx is uniform in 1..total, and the first k with idx <= val[k] wins. With
                    // totals 3, 4, 6, idx 1 to 3 select k 0, idx 4 selects k 1, and idx 5 or 6
                    // select k 2.
                    int idx = r.Next(1, val[val.Count - 1] + 1);
                    int k;
                    for (k = 0; k < val.Count; k++)
                    {
                        if (idx > val[k])
                            continue;
                        break;
                    }
                    // A candidate that is already listed does not use up a slot: i is stepped
                    // back. The candidate is removed from key and val either way, so the next pass
                    // tries another.
                    if (!tagsiwakes.Exists(one => one.G1 == key[k].G1 && one.G2 == key[k].G2))
                    {
                        tagsiwakes.Add(key[k]);
                    }
                    else
                        i--;
                    key.Remove(key[k]);
                    val.RemoveAt(k);
                }
            }
            // Sorting by code makes the printed grid follow the classification order.
            tagsiwakes = tagsiwakes.OrderBy(one => one.G1).ThenBy(one => one.G2).ToList();
            return tagsiwakes;
        }
        /// <summary>
        /// 問題データ（テキスト）の正解データをキャッシュに入力する
        /// </summary>
        /// <param name="qfolder">問題データのフォルダ名</param>
        public void SetQuestionData(string qfolder)
        {
            // ファイルを文字コードをShift Jisで開く
            Encoding ec = Encoding.GetEncoding("shift_jis");
            // 指定されるフォルダ以下のすべてのtxt拡張子のファイルを開く
            string[] files = System.IO.Directory.GetFiles(qfolder, "*.txt", System.IO.SearchOption.AllDirectories);
            string[] lines, tmp;
            InfoSiwake info;
            // 日商簿記の問題は２種類。仕訳問題とその他
            List<QuestionSiwake> lqs = new List<QuestionSiwake>();
            List<QuestionSimple> lqg = new List<QuestionSimple>();
            // Each file holds one question. The line after the first one containing !INFORMATION
            // holds space-separated fields: year, month, exam code, grade, LNum, SNum and base
            // level.
            foreach (string file in files)
            {
                info = new InfoSiwake();
                lines = System.IO.File.ReadAllLines(file, ec);
                int i;
                // !INFORMATIONのタグを探して出題情報の行をtmpに格納する
                for (i = 0; i < lines.Length; i++)
                    if (lines[i].IndexOf("!INFORMATION") >= 0)
                        break;
                // ++i moves to the line after the marker before splitting.
                tmp = lines[++i].Split(' ');
                // 出題年度を控える
                info.Year = int.Parse(tmp[0]);
                // 出題月が数値の場合のみ読み込む
                if (int.TryParse(tmp[1], out info.Month))
                {
                    // tmp[3]が級
                    info.Grade = int.Parse(tmp[3]);
                    // Maps exam code and grade to TypeExamBOKI: NI with grade 2 or 3, OG with
                    // grade 2, ZK with any grade, ZS with grade 1 to 3. Other combinations leave
                    // EType as InfoSiwake was created.
                    if (tmp[2] == "NI")
                    {
                        if (info.Grade == 2)
                            info.EType = TypeExamBOKI.NI2;
                        else if (info.Grade == 3)
                            info.EType = TypeExamBOKI.NI3;
                    }
                    if (tmp[2] == "OG")
                    {
                        if (info.Grade == 2)
                            info.EType = TypeExamBOKI.OG2;
                    }
                    else if (tmp[2] == "ZK")
                    {
                        info.EType = TypeExamBOKI.ZK;
                    }
                    else if (tmp[2] == "ZS")
                    {
                        if (info.Grade == 1)
                            info.EType = TypeExamBOKI.ZS1;
                        if (info.Grade == 2)
                            info.EType = TypeExamBOKI.ZS2;
                        if (info.Grade == 3)
                            info.EType = TypeExamBOKI.ZS3;
                    }

                    info.LNum = int.Parse(tmp[4]);
                    info.SNum = int.Parse(tmp[5]);
                    // 難易度（日商簿記の公式な設定ではない）
                    info.BaseLevel = int.Parse(tmp[6]);
                    // i now points past the information line, and the converters search forward
                    // from here for !QUESTION.
                    i++;
                    // LNum 1 marks a journal-entry question, which is parsed with account lookup;
                    // every other LNum goes to the free-form cache.
                    if (info.LNum == 1)
                        // 問題１の場合
                        lqs.Add(ConvertQuestionAM(info, lines, i));
                    else
                        // 問題２以降の場合
                        lqg.Add(ConvertQuestionPM(info, lines, i));
                }
            }
            // Existing entries are appended after the newly read ones, so repeated calls
            // accumulate questions with new files first. Reading the same folder twice holds each
            // question twice.
            if (qdata != null)
                lqs.AddRange(qdata);
            if (gqdata != null)
                lqg.AddRange(gqdata);
            qdata = lqs.ToArray();
            gqdata = lqg.ToArray();
        }
        /// <summary>
        /// 仕訳以外の問題のデータをキャッシュ形式に変換する
        /// </summary>
        /// <param name="info">問題に関する付属情報</param>
        /// <param name="lines">問題の本体を読み込んだ文字列</param>
        /// <param name="i">指針</param>
        /// <returns>解析した正解情報</returns>
        public QuestionSimple ConvertQuestionPM(InfoSiwake info, string[] lines, int i)
        {
            // Splits the text into sections at marker lines. !QUESTION opens Body, !COMMENT opens
            // BodyComment, !ANSWER_1 opens Answer_1, and !ANSWER_2 opens Answer_2, which runs to
            // the end. A marker matches anywhere in a line, and each i++ steps over the marker
            // line itself.
            QuestionSimple q = new QuestionSimple();
            q.Info = info;
            for (; i < lines.Length; i++)
            {
                if (lines[i].IndexOf("!QUESTION") >= 0)
                    break;
            }
            i++;
            for (; i < lines.Length; i++)
            {
                if (lines[i].IndexOf("!COMMENT") >= 0)
                    break;
                else
                    q.Body += lines[i] + "\n";
            }
            i++;
            for (; i < lines.Length; i++)
            {
                if (lines[i].IndexOf("!ANSWER_1") >= 0)
                    break;
                // Sections start as null, and each line is appended with a trailing newline, so a
                // section with no lines stays null.
                q.BodyComment += lines[i] + "\n";
            }
            i++;
            for (; i < lines.Length; i++)
            {
                if (lines[i].IndexOf("!ANSWER_2") >= 0)
                    break;
                else
                    q.Answer_1 += lines[i] + "\n";
            }
            i++;
            for (; i < lines.Length; i++)
            {
                q.Answer_2 += lines[i] + "\n";
            }
            return q;
        }
        /// <summary>
        /// 仕訳問題のデータをキャッシュ形式に変換する
        /// </summary>
        /// <param name="info">問題に関する付属情報</param>
        /// <param name="lines">問題の本体を読み込んだ文字列</param>
        /// <param name="i">指針</param>
        /// <returns>解析した正解情報</returns>
        public QuestionSiwake ConvertQuestionAM(InfoSiwake info, string[] lines, int i)
        {
            // Reads Body and BodyComment as ConvertQuestionPM does. The comment section ends at
            // the first line containing !ANSWER, which also matches !ANSWER_1.
            QuestionSiwake q = new QuestionSiwake();
            q.Info = info;
            for (; i < lines.Length; i++)
            {
                if (lines[i].IndexOf("!QUESTION") >= 0)
                    break;
            }
            i++;
            for (; i < lines.Length; i++)
            {
                if (lines[i].IndexOf("!COMMENT") >= 0)
                    break;
                else
                    q.Body += lines[i] + "\n";
            }
            i++;
            for (; i < lines.Length; i++)
            {
                if (lines[i].IndexOf("!ANSWER") >= 0)
                    break;
                q.BodyComment += lines[i] + "\n";
            }
            q.Answer = new List<AnsSiwake[]>();
            // sw numbers the current answer block, and block sw ends at the line containing
            // !ANSWER_{sw+1}. The first block is the main answer, and each later block is an
            // alternative, stored in Answer in file order.
            int sw = 1;
            // Each pass steps over the marker line with i++ before reading its block; the last
            // block runs to the end of the file.
            while (i < lines.Length)
            {
                List<AnsSiwake> anss = new List<AnsSiwake>();
                i++;
                for (; i < lines.Length; i++)
                {
                    if (lines[i].IndexOf("!ANSWER_" + (sw + 1).ToString()) >= 0)
                        break;
                    AnsSiwake ans = new AnsSiwake();
                    // An answer line is space-separated as side, account name and integer amount,
                    // as in "dr name 1000". Lines without a space, such as blank ones, are
                    // ignored.
                    string[] tmp = lines[i].Split(' ');
                    if (tmp.Length != 1)
                    {
                        // Switch marks debit lines, which GetTestPrintAM uses to split the debit
                        // and credit columns.
                        if (tmp[0] == "dr")
                            ans.Switch = true;
                        else if (tmp[1] == "cr")
                            ans.Switch = false;
                        ans.ACName = tmp[1];
                        ans.ACCode = new TagSiwake();

                        int j;
                        // Resolves the account name by exact match on LName, and the first match
                        // supplies the codes. No match stops loading with AccountNotFindException,
                        // naming grade, year, month, SNum and the account.
                        for (j = 0; j < classes.LargeClass.Length; j++)
                        {
                            if (ans.ACName == classes.LargeClass[j].LName)
                            {
                                ans.ACCode.G1 = classes.LargeClass[j].TCode;
                                ans.ACCode.G2 = classes.LargeClass[j].LCode;
                                break;
                            }
                        }
                        if (j == classes.LargeClass.Length)
                            throw new AccountNotFindException(
                                "勘定科目が見つかりませんでした。：" +
                                q.Info.Grade + "級" + q.Info.Year + "/" + q.Info.Month + "月 問" + q.Info.SNum + ";" +
                                ans.ACName);
                        // int.Parse throws on an amount that is not an integer, which ends the
                        // load.
                        ans.Value = int.Parse(tmp[2]);
                        anss.Add(ans);
                    }
                }
                q.Answer.Add(anss.ToArray());
                sw = sw + 1;
            }
            // IsAnsEquals must hold for the parsed answers, or loading stops with
            // BookKeepNotEqualValueException. Either exception propagates out of SetQuestionData
            // before qdata and gqdata are assigned, leaving both caches as they were.
            if (!q.IsAnsEquals)
            {
                throw new BookKeepNotEqualValueException(
                    "貸借が一致しませんでした。：" +
                    q.Info.Grade + "級" + q.Info.Year + "/" + q.Info.Month + "月 問" + q.Info.SNum);
            }
            return q;
        }
    }
}
