/*
 * Loads exam question text files into memory, draws random question sets according to configured
 * patterns, and renders those sets as printable HTML with an answer key, a blank answer sheet and
 * a source list. SetQuestionData reads each file's header and hands the rest to ConvertQuestionAM
 * or ConvertQuestionPM. Those two cut the body, comments and choices out by marker lines, run
 * replaceTag over each piece and load referenced images through GetImage. replaceTag reads tagrep,
 * so ReadConfig or SetConfig has to run before questions are loaded. The GetPlayQuestionOfPattern
 * methods filter qdata or gqdata by a pattern and shuffle the choices, and the static GetTestPrint
 * and GetImage methods turn the resulting arrays into HTML text and image files.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.IO;

namespace QCreater {

    /// <summary>
    /// Holds the loaded questions and the configuration, and builds randomized play sets from them;
    /// the printing and image-writing helpers are static and work only on the arrays passed to
    /// them.
    /// </summary>
    public class Maneged{
        /// <summary>
        /// The single random source shared by GetRandom, the choice of pattern alternatives, the
        /// choice shuffles and the random trimming to needsNum.
        /// </summary>
        Random r;
        /// <summary>
        /// Every ordering of four choice indexes, filled by the constructor; a row gives, for each
        /// display position, which file answer is shown there.
        /// </summary>
        int[][] pselected;
        /// <summary>
        /// Single questions parsed from files whose header says AM; answer index 0 of each is
        /// treated as the correct one by the AM play and print code.
        /// </summary>
        public Question[] qdata;
        /// <summary>
        /// Grouped questions parsed from files whose header says PM, each holding its sub-questions
        /// in Problem.
        /// </summary>
        public GroupQuestion[] gqdata;
        public Classifications classes;
        public Pattern[] pattern;
        /// <summary>
        /// Joined to image names by plain concatenation in GetImage, so it needs a trailing
        /// separator unless the image names begin with one.
        /// </summary>
        public string qfolder;
        /// <summary>
        /// Before/after text pairs that replaceTag applies in array order to every parsed text
        /// block.
        /// </summary>
        public TagReplace[] tagrep;

        /// <summary>
        /// Builds two outputs in one pass: HTML with the questions, answer key, blank answer sheet,
        /// source list and explanations, each after a page break; and a comma-separated record with
        /// one row per question. When qd is true, each question is preceded by its source line.
        /// </summary>
        public static resPrintdata GetTestPrintAM( PlayQuestion[] q,bool qd,string examName){
            resPrintdata r = new resPrintdata();
            List<char> buff = new List<char>();
            List<char> abuff = new List<char>();
            // The record starts with three header rows. Each question then adds a row of year,
            // month, exam type, time type, source number and its printed position (i + 1).
            abuff.AddRange(("TIME," + DateTime.Now.ToString() + ",,,,,Person1,Person2,Person3,Person4\r\n").ToArray());
            abuff.AddRange(("EXAMNAME," + examName + ",,,,ID\r\n").ToArray());
            abuff.AddRange(",,,,,NAME\r\n".ToArray());
            buff.AddRange("<!DOCTYPE html>\n".ToArray());
            buff.AddRange("<html>\n".ToArray());
            buff.AddRange("<head>\n".ToArray());
            buff.AddRange("<link href=\"base.css\" rel=\"stylesheet\" type=\"text/css\">\n".ToArray());
            buff.AddRange("<script type=\"text/javascript\" src=\"question_print.js\"></script>\n".ToArray());
            buff.AddRange("</head>\n".ToArray());
            buff.AddRange("<body onload=\"printmode()\">\n".ToArray());
            string buf;
            int tan;
            for (int i = 0; i < q.Length; i++) {
                abuff.AddRange((q[i].Quest.Info.Year + "," + q[i].Quest.Info.Month + "," + q[i].Quest.Info.EType + "," + q[i].Quest.Info.TType + "," + q[i].Quest.Info.Num + "," + (i + 1) + "\r\n").ToArray());
                buff.AddRange("<article>\n".ToArray());
                buff.AddRange("<div class=\"pb-avoid\">\n".ToArray());
                // The source line is year, then a season word only for Month 4 or 10, then the
                // exam type name and the source number.
                if (qd) {
                    buf = q[i].Quest.Info.Year + " ";
                    if (q[i].Quest.Info.Month == 4) {
                        buf += "春 ";
                    } else if (q[i].Quest.Info.Month == 10) {
                        buf += "秋 ";
                    }
                    // Enum.GetName gives the member's name; a value with no named member yields
                    // null, which concatenates as nothing.
                    buf += Enum.GetName(typeof(TypeExam), q[i].Quest.Info.EType);
                    buf += " 問" + q[i].Quest.Info.Num;
                    buff.AddRange(("(" + buf + ")<br>\n<b>問" + (i + 1).ToString() + "</b>　" + q[i].Quest.Body + "\n").ToArray());
                } else {
                    buff.AddRange(("<b>問" + (i + 1).ToString() + "</b>　" + q[i].Quest.Body + "\n").ToArray());
                }
                buff.AddRange("</div>\n".ToArray());
                // Packs choices into one-row tables by width. The inner scan at the next step adds
                // WidthAnaser+3 per choice while the total stays below 36. With widths 10,10,10,10
                // the sums run 13, 26, then 39 fails at isel=2. The row then prints ilmt through
                // isel inclusive (choices 0–2), and the outer isel++ moves on to choice 3 for the
                // next row.
                if (q[i].Quest.AutoSize) {
                    for(int isel=0;isel<q[i].Selected.Length;isel++){
                        int ilmt = isel;
                        int sum = 0;
                        // A choice without a "--width" line has width -1 and counts as 2. A choice
                        // of width 33 or more stops the scan at once and gets a row to itself.
                        for(;isel<q[i].Selected.Length && sum+ q[i].Quest.WidthAnaser[q[i].Selected[isel]]+3<36;sum+= q[i].Quest.WidthAnaser[q[i].Selected[isel]]+3,isel++);
                        buff.AddRange("<table class=\"noline pb-avoid\"><tr class=\"noline\">\n".ToArray());
                        for(;ilmt<q[i].Selected.Length && ilmt<=isel;ilmt++){
                            // Labels come from aiueo by display position, and the text from Answer
                            // through Selected, so the labels follow the shuffled order.
                            buff.AddRange(("<td class=\"noline txt-top\">" + aiueo[ilmt] + "&#xA0;&#xA0;" + q[i].Quest.Answer[q[i].Selected[ilmt]] + "</td>\n").ToArray());
                        }
                        buff.AddRange("</tr></table>\n".ToArray());
                    }
                } else {
                    // The fixed layout prints exactly four items, reading Selected[0] to
                    // Selected[3].
                    buff.AddRange("<ol class=\"none pb-avoid\">\n".ToArray());
                    buff.AddRange(("<li class=\"width-check\">ア&#xA0;&#xA0;" + q[i].Quest.Answer[q[i].Selected[0]] + "</li>\n").ToArray());
                    buff.AddRange(("<li>イ&#xA0;&#xA0;" + q[i].Quest.Answer[q[i].Selected[1]] + "</li>\n").ToArray());
                    buff.AddRange(("<li>ウ&#xA0;&#xA0;" + q[i].Quest.Answer[q[i].Selected[2]] + "</li>\n").ToArray());
                    buff.AddRange(("<li class=\"width-checkend\">エ&#xA0;&#xA0;" + q[i].Quest.Answer[q[i].Selected[3]] + "</li>\n").ToArray());
                    buff.AddRange("</ol>\n".ToArray());
                }
                buff.AddRange("</article>\n".ToArray());
            }
            buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
            buff.AddRange("<p>解答例</p>\n".ToArray());
            // This loop has no increment of its own; the inner loop advances i and closes a table
            // every 20 rows. For example, 45 questions give tables of 20, 20 and 5 rows.
            for (int i = 0; i < q.Length; ) {
                buff.AddRange("<table class=\"inline nopadding margin-right txt-center\">\n".ToArray());
                buff.AddRange("<tr><th>問番号</th><th>正解</th></tr>\n".ToArray());
                for (int j = 0; j < 20 && i < q.Length; i++, j++) {
                    buff.AddRange(("<tr>").ToArray());
                    buff.AddRange(("<td>問" + (i + 1).ToString() + "</td><td>").ToArray());
                    // The correct label is the display position that holds file answer 0. If 0 is
                    // not among the first four entries, the cell stays empty.
                    if (q[i].Selected[0] == 0) {
                        buff.AddRange(("ア").ToArray());
                    } else if (q[i].Selected[1] == 0) {
                        buff.AddRange(("イ").ToArray());
                    } else if (q[i].Selected[2] == 0) {
                        buff.AddRange(("ウ").ToArray());
                    } else if (q[i].Selected[3] == 0) {
                        buff.AddRange(("エ").ToArray());
                    }
                    buff.AddRange(("</td></tr>\n").ToArray());
                }
                buff.AddRange("</table>\n".ToArray());
            }
            buff.AddRange("<br>\n".ToArray());
            buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
            buff.AddRange("<p>解答用紙</p>\n".ToArray());
            // The blank answer sheet uses the same 20-rows-per-table split as the answer key, with
            // an empty wide cell to write in.
            for (int i = 0; i < q.Length; ) {
                buff.AddRange("<table class=\"inline margin-right txt-center\">\n".ToArray());
                buff.AddRange("<tr><th>問番号</th><th>正解</th></tr>\n".ToArray());
                for (int j = 0; j < 20 && i < q.Length; i++, j++) {
                    buff.AddRange(("<tr>").ToArray());
                    buff.AddRange(("<td>問" + (i + 1).ToString() + "</td><td class=\"width-30\">").ToArray());
                    buff.AddRange(("　").ToArray());
                    buff.AddRange(("</td></tr>\n").ToArray());
                }
                buff.AddRange("</table>\n".ToArray());
            }
            buff.AddRange("<br>\n".ToArray());
            buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
            buff.AddRange("<p>出典等（全ての問題は選択肢及びデザインを変更して出題しています）</p>\n".ToArray());
            // tan counts the source tables, and every third table is followed by a page break.
            // With 45 questions, three tables are made and the break follows the third, so tan
            // ends at 3 and the check below adds nothing. With 25 questions, tan ends at 2 and the
            // check below adds the break.
            tan = 0;
            for(int i=0;i<q.Length;){
                buff.AddRange("<table class=\"inline margin-right txt-center\">\n".ToArray());
                buff.AddRange("<tr><th>問番号</th><th>出典</th></tr>\n".ToArray());
                for(int j=0;j<20 && i<q.Length;i++,j++){
                    buff.AddRange(("<tr>").ToArray());
                    buff.AddRange(("<td>問" + (i+1).ToString() + "</td><td>").ToArray());
                    buf = q[i].Quest.Info.Year + " ";
                    if (q[i].Quest.Info.Month == 4) {
                        buf += "春 ";
                    } else if (q[i].Quest.Info.Month == 10) {
                        buf += "秋 ";
                    }
                    buf += Enum.GetName(typeof(TypeExam), q[i].Quest.Info.EType);
                    buf += " 問" + q[i].Quest.Info.Num;
                    buff.AddRange((buf).ToArray());
                    buff.AddRange("</td></tr>\n".ToArray());
                }
                buff.AddRange("</table>\n".ToArray());
                if (tan % 3 == 2) {
                    buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
                }
                tan++;
            }
            buff.AddRange("<br>\n".ToArray());
            if(tan%3!=0){
                buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
            }
            tan = 0;
            // Explanations: each question gets a heading, then its body comment and each displayed
            // choice's comment in display order. Only texts longer than two characters are used,
            // which drops blocks holding just a line break such as "\n".
            for (int i = 0; i < q.Length; i++) {
                buf = " 問" + (i + 1).ToString() + "<br>";
                int it = buf.Length;
                if (q[i].Quest.BodyComment.Length > 2) {
                    buf = buf + q[i].Quest.BodyComment + "<br>";
                }
                for (int j = 0; j < 4; j++) {
                    if (q[i].Quest.Comment[q[i].Selected[j]].Length > 2) {
                        buf = buf + aiueo[j] + " " + q[i].Quest.Comment[q[i].Selected[j]] + "<br>";
                    }
                }
                // it is the heading's length, so the block is written only when at least one
                // comment was appended.
                if (it < buf.Length) {
                    buff.AddRange((buf).ToArray());
                }
            }
            buff.AddRange("</body>\n".ToArray());
            buff.AddRange("</html>\n".ToArray());
            // The HTML goes to Question, and the comma-separated record to Answer.
            r.Question = new string(buff.ToArray());
            r.Answer = new string(abuff.ToArray());
            return r;
        }

        /// <summary>
        /// Prints grouped questions as HTML: each group on its own page with its sub-questions,
        /// then an answer key with points, a blank answer sheet and a source list. Answer rows are
        /// first flattened into Fairing records so that repeated group and sub-question cells can
        /// be merged with rowspan.
        /// </summary>
        public static string GetTestPrintPM(GroupPlayQuestion[] q) {
            // True only when every group is mark type (and also for an empty array); it picks the
            // column widths and the table-splitting rule below.
            bool IsMarkType = q.All(one => one.IsMarkType);
            List<char> buff = new List<char>();
            buff.AddRange("<!DOCTYPE html>\n".ToArray());
            buff.AddRange("<html>\n".ToArray());
            buff.AddRange("<head>\n".ToArray());
            buff.AddRange("<link href=\"base.css\" rel=\"stylesheet\" type=\"text/css\">\n".ToArray());
            buff.AddRange("<script type=\"text/javascript\" src=\"question_print.js\"></script>\n".ToArray());
            buff.AddRange("</head>\n".ToArray());
            buff.AddRange("<body onload=\"printmode()\">\n".ToArray());
            for (int i = 0; i < q.Length; i++) {
                buff.AddRange("<article>\n".ToArray());
                buff.AddRange("<div>\n".ToArray());
                buff.AddRange(("<b>問" + (i + 1).ToString() + "</b>　" + q[i].Body + "\n").ToArray());
                buff.AddRange("</div>\n".ToArray());
                buff.AddRange("<br>\n".ToArray());
                for (int j = 0; j < q[i].Problem.Length; j++) {
                    buff.AddRange("<div>\n".ToArray());
                    // Month -1 marks a MINIPROBLEM part set by ConvertQuestionPM, printed without
                    // a sub-question heading.
                    if (q[i].Problem[j].Quest.Info.Month == -1) {
                        buff.AddRange((q[i].Problem[j].Quest.Body + "\n").ToArray());
                    } else {
                        buff.AddRange(("<b>設問" + q[i].Problem[j].Quest.Info.Num.ToString() + "</b>　" + q[i].Problem[j].Quest.Body + "\n").ToArray());
                    }
                    buff.AddRange("</div>\n".ToArray());
                    // Choices, and the optional page break after them, are printed only for scored
                    // (BaseLevel above 0) mark-type sub-questions.
                    if (q[i].Problem[j].Quest.Info.BaseLevel > 0 && q[i].Problem[j].Quest.IsMarkType) {
                        if (q[i].Problem[j].Quest.AutoSize) {
                            for(int isel=0;isel<q[i].Problem[j].Selected.Length;isel++){
                                int ilmt = isel;
                                int sum = 0;
                                // Same width packing as in GetTestPrintAM: keep adding width+3
                                // while the total stays below 36, then print the choice that
                                // stopped the scan in the same row.
                                for(;isel<q[i].Problem[j].Selected.Length && sum+ q[i].Problem[j].Quest.WidthAnaser[q[i].Problem[j].Selected[isel]]+3<36;sum+= q[i].Problem[j].Quest.WidthAnaser[q[i].Problem[j].Selected[isel]]+3,isel++);
                                buff.AddRange("<table class=\"noline\"><tr class=\"noline\">\n".ToArray());
                                for(;ilmt<q[i].Problem[j].Selected.Length && ilmt<=isel;ilmt++){
                                    buff.AddRange(("<td class=\"noline\">" + aiueo[ilmt] + "&#xA0;&#xA0;" + q[i].Problem[j].Quest.Answer[q[i].Problem[j].Selected[ilmt]] + "</td>\n").ToArray());
                                }
                                buff.AddRange("</tr></table>\n".ToArray());
                            }
                        } else {
                            // The list form marks the first and last items with width-check
                            // classes. With four choices, k runs over 1 and 2 in the loop and ends
                            // at 3 for the last item.
                            buff.AddRange("<ol class=\"none\">\n".ToArray());
                            buff.AddRange(("<li class=\"width-check\"><span>" + aiueo[0] + "</span>&#xA0;&#xA0;" + q[i].Problem[j].Quest.Answer[q[i].Problem[j].Selected[0]] + "</li>\n").ToArray());
                            int k = 1;
                            for (; k < q[i].Problem[j].Selected.Length - 1; k++) {
                                buff.AddRange(("<li>" + aiueo[k] + "&#xA0;&#xA0;" + q[i].Problem[j].Quest.Answer[q[i].Problem[j].Selected[k]] + "</li>\n").ToArray());
                            }
                            buff.AddRange(("<li class=\"width-checkend\"><span>" + aiueo[k] + "</span>&#xA0;&#xA0;" + q[i].Problem[j].Quest.Answer[q[i].Problem[j].Selected[k]] + "</li>\n").ToArray());
                            buff.AddRange("</ol>\n".ToArray());
                        }
                        if (q[i].Problem[j].Quest.PageBreak) {
                            buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
                        }
                    }
                }
                buff.AddRange("</article>\n".ToArray());
                buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
            }
            int tan;
            string buf;
            // Flattens the answers into one Fairing per correct answer of each scored
            // sub-question, in group then sub-question order.
            List<Fairing> f = new List<Fairing>();
            for (int i = 0; i < q.Length; i++) {
                for (int j = 0; j < q[i].Problem.Length; j++) {
                    if (q[i].Problem[j].Quest.Info.BaseLevel > 0) {
                        for (int k = 0; k < q[i].Problem[j].Correct.Length; k++) {
                            Fairing ftmp = new Fairing();
                            ftmp.Toi = i + 1;
                            ftmp.Setumon = q[i].Problem[j].Quest.Info.Num;
                            // Edaban[k] is null when the sub-question's info line listed fewer
                            // branch labels than its answer count.
                            ftmp.Eda = q[i].Problem[j].Quest.Edaban[k];
                            // Mark type stores the label of the correct display position from
                            // Correct. Otherwise it stores the k-th answer text in file order,
                            // which holds the written answer.
                            if (q[i].Problem[j].Quest.IsMarkType) {
                                ftmp.Answer = aiueo[q[i].Problem[j].Correct[k]];
                            } else {
                                ftmp.Answer = q[i].Problem[j].Quest.Answer[k];
                            }
                            ftmp.Point = q[i].Problem[j].Quest.Info.BaseLevel;
                            f.Add(ftmp);
                        }
                    }
                }
            }
            // A backward pass sets repToi to the number of following rows with the same Toi, and
            // repSetumon to the following rows with the same Setumon within that Toi. For Toi
            // values 1,1,1,2 this gives repToi 2,1,0,0. The last row keeps its default of 0.
            for (int i = f.Count - 2; i >= 0; i--) {
                if (f[i].Toi == f[i + 1].Toi) {
                    f[i].repToi = f[i + 1].repToi + 1;
                    if (f[i].Setumon == f[i + 1].Setumon) {
                        f[i].repSetumon = f[i + 1].repSetumon + 1;
                    } else {
                        f[i].repSetumon = 0;
                    }
                } else {
                    f[i].repToi = 0;
                    f[i].repSetumon = 0;
                }
            }
            buff.AddRange("<p>解答例（配点は推定です）</p>\n".ToArray());
            // toicnt and setcnt carry the rowspans across rows. The first row of a run writes a
            // cell spanning rep+1 rows, and the rows after it skip that cell while counting down.
            int toicnt = 0;
            int setcnt=0;
            for (int i = 0; i < f.Count; ) {
                buff.AddRange("<table class=\"inline nopadding margin-right\">\n".ToArray());
                if (IsMarkType) {
                    buff.AddRange("<tr><th>問番号</th><th>設問番号</th><th>枝番</th><th>正解</th><th>配点</th></tr>\n".ToArray());
                } else {
                    buff.AddRange("<tr><th class=\"width-40\">問番号</th><th class=\"width-50\">設問番号</th><th class=\"width-30\">枝番</th><th class=\"width-330\">正解</th><th>配点</th></tr>\n".ToArray());
                }
                // j grows only for mark type when the next row starts a new Toi, so a mark-type
                // table closes after 7 group changes. For other types j stays 0 and all rows go
                // into one table.
                for (int j = 0; i < f.Count && j < 7; i++) {
                    buff.AddRange("<tr>".ToArray());
                    if (toicnt == 0 && f[i].repToi > 0) {
                        buff.AddRange(("<td class=\"txt-center\" rowspan=\"" + (f[i].repToi + 1).ToString() + "\">問" + f[i].Toi + "</td>").ToArray());
                        toicnt = f[i].repToi;
                    } else if (toicnt > 0) {
                        toicnt--;
                    } else {
                        buff.AddRange(("<td class=\"txt-center\">問" + f[i].Toi + "</td>").ToArray());
                    }
                    if (setcnt == 0 && f[i].repSetumon > 0) {
                        buff.AddRange(("<td class=\"txt-center\" rowspan=\"" + (f[i].repSetumon + 1).ToString() + "\">設問" + f[i].Setumon + "</td>").ToArray());
                        setcnt = f[i].repSetumon;
                    } else if (setcnt > 0) {
                        setcnt--;
                    } else {
                        // Without a branch label, the sub-question cell spans two columns to cover
                        // the missing branch cell.
                        if (f[i].Eda == null) {
                            buff.AddRange(("<td class=\"txt-center\" colspan=\"2\">設問" + f[i].Setumon + "</td>").ToArray());
                        } else {
                            buff.AddRange(("<td class=\"txt-center\">設問" + f[i].Setumon + "</td>").ToArray());
                        }
                    }
                    if (f[i].Eda != null) {
                        buff.AddRange(("<td class=\"txt-center\">" + f[i].Eda + "</td>").ToArray());
                    }
                    if (IsMarkType) {
                        buff.AddRange(("<td class=\"txt-center\">" + f[i].Answer + "</td>").ToArray());
                    } else {
                        buff.AddRange(("<td>&#xA0;" + f[i].Answer + "</td>").ToArray());
                    }
                    buff.AddRange(("<td class=\"txt-center\">" + f[i].Point + "</td>").ToArray());
                    buff.AddRange("</tr>\n".ToArray());
                    if (IsMarkType && f.Count - 1 > i && f[i].Toi != f[i + 1].Toi) {
                        j++;
                    }
                }
                buff.AddRange("</table>\n".ToArray());
            }
            buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
            buff.AddRange("<p>解答用紙</p>\n".ToArray());
            toicnt = 0;
            setcnt = 0;
            // Same layout as the answer key, without points, closing mark-type tables after 5
            // group changes.
            for (int i = 0; i < f.Count; ) {
                buff.AddRange("<table class=\"inline margin-right\">\n".ToArray());
                if (IsMarkType) {
                    buff.AddRange("<tr><th>問番号</th><th>設問番号</th><th>枝番</th><th>正解</th></tr>\n".ToArray());
                } else {
                    buff.AddRange("<tr><th>問番号</th><th>設問番号</th><th>枝番</th><th class=\"width-330\">正解</th></tr>\n".ToArray());
                }
                for (int j = 0; i < f.Count && j < 5; i++) {
                    buff.AddRange("<tr>".ToArray());
                    if (toicnt == 0 && f[i].repToi > 0) {
                        buff.AddRange(("<td class=\"txt-center\" rowspan=\"" + (f[i].repToi + 1).ToString() + "\">問" + f[i].Toi + "</td>").ToArray());
                        toicnt = f[i].repToi;
                    } else if (toicnt > 0) {
                        toicnt--;
                    } else {
                        buff.AddRange(("<td class=\"txt-center\">問" + f[i].Toi + "</td>").ToArray());
                    }
                    if (setcnt == 0 && f[i].repSetumon > 0) {
                        buff.AddRange(("<td class=\"txt-center\" rowspan=\"" + (f[i].repSetumon + 1).ToString() + "\">設問" + f[i].Setumon + "</td>").ToArray());
                        setcnt = f[i].repSetumon;
                    } else if (setcnt > 0) {
                        setcnt--;
                    } else {
                        if (f[i].Eda == null) {
                            buff.AddRange(("<td class=\"txt-center\" colspan=\"2\">設問" + f[i].Setumon + "</td>").ToArray());
                        } else {
                            buff.AddRange(("<td class=\"txt-center\">設問" + f[i].Setumon + "</td>").ToArray());
                        }
                    }
                    if (f[i].Eda != null) {
                        buff.AddRange(("<td class=\"txt-center\">" + f[i].Eda + "</td>").ToArray());
                    }
                    buff.AddRange("<td>　</td>".ToArray());
                    buff.AddRange("</tr>\n".ToArray());
                    if (IsMarkType && f.Count - 1 > i && f[i].Toi != f[i + 1].Toi) {
                        j++;
                    }
                }
                buff.AddRange("</table>\n".ToArray());
            }
            buff.AddRange("<br>\n".ToArray());
            buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
            buff.AddRange("<p>出典等（全ての問題は選択肢及びデザインを変更して出題しています）</p>\n".ToArray());
            tan = 0;
            // Source list per group, 20 rows per floated table, with a page break after every
            // third table.
            for (int i = 0; i < q.Length; ) {
                buff.AddRange("<table class=\"txt-center largeheight\" style=\"float:left;\">\n".ToArray());
                buff.AddRange("<tr><th>問番号</th><th>出典</th></tr>\n".ToArray());
                for (int j = 0; j < 20 && i < q.Length; i++, j++) {
                    buff.AddRange(("<tr>").ToArray());
                    buff.AddRange(("<td>問" + (i + 1).ToString() + "</td><td>").ToArray());
                    buf = q[i].Info.Year + " ";
                    if (q[i].Info.Month == 4) {
                        buf += "春 ";
                    } else if (q[i].Info.Month == 10) {
                        buf += "秋 ";
                    }
                    buf += Enum.GetName(typeof(TypeExam), q[i].Info.EType);
                    buf += " 問" + q[i].Info.Num;
                    buff.AddRange((buf).ToArray());
                    buff.AddRange("</td></tr>\n".ToArray());
                }
                buff.AddRange("</table>\n".ToArray());
                if (tan % 3 == 2) {
                    buff.AddRange("<hr class=\"pagebreak\">\n".ToArray());
                }
                tan++;
            }
            // Clears the left float so that content after the tables starts below them.
            buff.AddRange("<br style=\"clear:left;\">\n".ToArray());
            buff.AddRange("</body>\n".ToArray());
            buff.AddRange("</html>\n".ToArray());
            return new string(buff.ToArray());
        }

        /// <summary>
        /// Writes every image of each group to path + FileName, creating or overwriting each file.
        /// The group list also holds the sub-question images that ConvertQuestionPM collected, so
        /// those are written too.
        /// </summary>
        public static void GetImagePM(GroupPlayQuestion[] res,string path) {
            for (int i = 0; i < res.Length; i++) {
                for (int j = 0; j < res[i].Images.Count; j++) {
                    FileStream fs = new FileStream(path + res[i].Images[j].FileName, FileMode.Create, FileAccess.Write);
                    fs.Write(res[i].Images[j].Data, 0, res[i].Images[j].Data.Length);
                    fs.Close();
                }
            }
        }

        /// <summary>
        /// Writes each question's images to path + FileName, creating or overwriting each file.
        /// </summary>
        public static void GetImageAM(PlayQuestion[] res, string path) {
            for (int i = 0; i < res.Length; i++) {
                for (int j = 0; j < res[i].Quest.Images.Count; j++) {
                    FileStream fs = new FileStream(path + res[i].Quest.Images[j].FileName, FileMode.Create, FileAccess.Write);
                    fs.Write(res[i].Quest.Images[j].Data, 0, res[i].Quest.Images[j].Data.Length);
                    fs.Close();
                }
            }
        }

        /// <summary>
        /// Fills pselected with all 4! = 24 orderings of 0..3, each listed once, so r.Next(0, 24)
        /// picks every ordering with equal chance. The constructor loads no configuration or
        /// questions.
        /// </summary>
        public Maneged() {
            r = new Random();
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
        /// Loads classifications, patterns and tag replacements from the given folder through each
        /// type's static loader.
        /// </summary>
        public void ReadConfig(string sfolder) {
            classes=Classifications.GetClassifications(sfolder);
            pattern=Pattern.GetPattern(sfolder);
            tagrep = TagReplace.GetTagReplace(sfolder);
        }

        /// <summary>
        /// A null argument leaves the current settings as they are; otherwise the three references
        /// are taken over as given.
        /// </summary>
        public void SetConfig(ConfigWELRIVEL rec) {
            if (rec == null) return;
            classes = rec.classes;
            pattern = rec.pattern;
            tagrep = rec.tagrep;
        }

        /// <summary>
        /// Packs the current three references into a new holder without copying their contents.
        /// </summary>
        public ConfigWELRIVEL GetConfig() {
            return new ConfigWELRIVEL() {
                classes = this.classes,
                pattern = this.pattern,
                tagrep = this.tagrep
            };
        }

        /// <summary>
        /// Returns num distinct values in [0, max) in random order, with num clamped to max. For
        /// example, num=5 and max=3 gives a shuffle of 0, 1, 2. When num equals max, the result is
        /// a full permutation, which the PM play code uses to shuffle answers. max=0 gives an empty
        /// array.
        /// </summary>
        private int[] GetRandom(int num, int max) {
            if (max < num) num = max;
            int[] rslt = new int[num];
            bool[] flg = new bool[max];
            int tmp;
            for (int i = 0; i < num; ) {
                tmp = r.Next(0, max);
                // A value drawn again is rejected without advancing i, so draws repeat until an
                // unused value turns up.
                if (flg[tmp]) continue;
                rslt[i] = tmp;
                flg[tmp] = true;
                i++;
            }
            return rslt;
        }

        /// <summary>
        /// Reads every .txt file under qfolder as Shift_JIS. The line after "!INFORMATION" holds
        /// five space-separated header fields, the next holds tags, and the next holds BaseLevel.
        /// The file then goes to the AM or PM converter by the fourth field.
        /// </summary>
        public void SetQuestionData(string qfolder) {
            Encoding encode = Encoding.GetEncoding("shift_jis");
            string[] files = Directory.GetFiles(qfolder, "*.txt", SearchOption.AllDirectories);
            // Set before parsing because GetImage builds image paths from qfolder while the files
            // are converted.
            this.qfolder = qfolder;
            string[] qlines,fbuf,qbuf;
            INFO info;
            List<Question> qtmp=new List<Question>();
            List<GroupQuestion> gqtmp = new List<GroupQuestion>();
            int i;
            List<Tag> tg;
            foreach (string file in files) {
                info = new INFO();
                qlines = File.ReadAllLines(file, encode);
                for (i = 0; i < qlines.Length; i++) {
                    if (qlines[i].IndexOf("!INFORMATION") >= 0) break;
                }
                fbuf = qlines[++i].Split(' ');
                info.Year = int.Parse(fbuf[0]);
                // "H" sets Month 4 and "A" sets Month 10; any other value leaves Month unset.
                if (fbuf[1] == "H") {
                    info.Month = 4;
                } else if (fbuf[1] == "A") {
                    info.Month = 10;
                }
                if (fbuf[2] == "FE") {
                    info.EType = TypeExam.FE;
                } else if (fbuf[2] == "IP") {
                    info.EType = TypeExam.IP;
                } else if (fbuf[2] == "AP") {
                    info.EType = TypeExam.AP;
                } else if (fbuf[2] == "ES") {
                    info.EType = TypeExam.ES;
                } else if (fbuf[2] == "AU") {
                    info.EType = TypeExam.AU;
                } else if (fbuf[2] == "DB") {
                    info.EType = TypeExam.DB;
                } else if (fbuf[2] == "PM") {
                    info.EType = TypeExam.PM;
                } else if (fbuf[2] == "SC") {
                    info.EType = TypeExam.SC;
                } else if (fbuf[2] == "ST") {
                    info.EType = TypeExam.ST;
                } else if (fbuf[2] == "SA") {
                    info.EType = TypeExam.SA;
                } else if (fbuf[2] == "NW") {
                    info.EType = TypeExam.NW;
                } else if (fbuf[2] == "SM") {
                    info.EType = TypeExam.SM;
                } else {
                    // A file with an unknown exam code is skipped entirely.
                    continue;
                }
                if (fbuf[3] == "AM") {
                    info.TType = TypeTime.AM;
                } else if (fbuf[3] == "PM") {
                    info.TType = TypeTime.PM;
                }
                info.Num = int.Parse(fbuf[4]);
                i++;
                // AM tags are comma-separated groups of space-separated integers, each sent to the
                // Tag constructor with that many arguments. "1 2 3,4 5" gives Tag(1,2,3) and
                // Tag(4,5). A group of more than six numbers uses only its first six.
                if (info.TType == TypeTime.AM) {
                    fbuf = qlines[i].Split(',');
                    tg = new List<Tag>();
                    for (int j = 0; j < fbuf.Length; j++) {
                        qbuf = fbuf[j].Split(' ');
                        if (qbuf.Length == 1) {
                            tg.Add(new Tag(int.Parse(qbuf[0])));
                        } else if (qbuf.Length == 2) {
                            tg.Add(new Tag(int.Parse(qbuf[0]), int.Parse(qbuf[1])));
                        } else if (qbuf.Length == 3) {
                            tg.Add(new Tag(int.Parse(qbuf[0]), int.Parse(qbuf[1]), int.Parse(qbuf[2])));
                        } else if (qbuf.Length == 4) {
                            tg.Add(new Tag(int.Parse(qbuf[0]), int.Parse(qbuf[1]), int.Parse(qbuf[2]), int.Parse(qbuf[3])));
                        } else if (qbuf.Length == 5) {
                            tg.Add(new Tag(int.Parse(qbuf[0]), int.Parse(qbuf[1]), int.Parse(qbuf[2]), int.Parse(qbuf[3]), int.Parse(qbuf[4])));
                        } else {
                            tg.Add(new Tag(int.Parse(qbuf[0]), int.Parse(qbuf[1]), int.Parse(qbuf[2]), int.Parse(qbuf[3]), int.Parse(qbuf[4]), int.Parse(qbuf[5])));
                        }
                    }
                    info.Tags = tg.ToArray();
                } else if (info.TType == TypeTime.PM) {
                    // PM files carry one tag built from the first two numbers of the line.
                    qbuf = qlines[i].Split(' ');
                    info.Tags = new Tag[1];
                    info.Tags[0] = new Tag(int.Parse(qbuf[0]), int.Parse(qbuf[1]));
                }
                i++;
                info.BaseLevel = int.Parse(qlines[i]);
                // i now points at the BaseLevel line; each converter searches forward from it for
                // "!QUESTION".
                if (info.TType == TypeTime.AM) {
                    qtmp.Add(ConvertQuestionAM(info, qlines, i));
                } else if (info.TType == TypeTime.PM) {
                    gqtmp.Add(ConvertQuestionPM(info, qlines, i));
                }
            }
            // Earlier data is appended after the newly read files, so repeated calls accumulate,
            // and loading one folder twice yields duplicates.
            if (qdata != null) qtmp.AddRange(qdata);
            if (gqdata != null) gqtmp.AddRange(gqdata);
            qdata = qtmp.ToArray();
            gqdata = gqtmp.ToArray();
        }

        /// <summary>
        /// Parses a grouped question. The group body runs from "!QUESTION" to "!COMMENT", and the
        /// group comment runs to "!INFORMATION_1". Then each sub-question n has three info lines,
        /// "!QUESTION_n" with an optional "APB", a body up to "!COMMENT_n", and a comment up to
        /// "!ANSWER_n_1" or "!INFORMATION_{n+1}". Answer and comment blocks follow, alternating.
        /// Every image found in any block is added to the group's Images.
        /// </summary>
        public GroupQuestion ConvertQuestionPM(INFO info, string[] lines, int i) {
            GroupQuestion ret = new GroupQuestion();
            ret.Images = new List<Image>();
            ret.Info = info;
            for (; i < lines.Length; i++) {
                if (lines[i].IndexOf("!QUESTION") >= 0) break;
            }
            ++i;
            for (; i < lines.Length; i++) {
                if (lines[i].IndexOf("!COMMENT") >= 0) break;
                ret.Body = ret.Body + lines[i] + "\n";
            }
            // Replacement runs before the image scan, so an image tag produced by a replacement is
            // also loaded.
            replaceTag(ref ret.Body);
            ret.Images.AddRange(GetImage(ref ret.Body));
            ++i;
            for (; i < lines.Length; i++) {
                if (lines[i].IndexOf("!INFORMATION_1") >= 0) break;
                ret.BodyComment = ret.BodyComment + lines[i] + "\n";
            }
            replaceTag(ref ret.BodyComment);
            ret.Images.AddRange(GetImage(ref ret.BodyComment));
            string[] lineinfo;
            List<Question> qtmp = new List<Question>();
            Question problem;
            int tan;
            int skipma=0;
            // At the start of each pass, i is on the "!INFORMATION_n" line for n = setcnt, and
            // skipma counts the MINIPROBLEM parts seen so far.
            for (int setcnt = 1; i < lines.Length; ) {
                bool flg = false;
                int ansCnt = 1;
                string buff;
                List<string> afile = new List<string>();
                List<string> cfile = new List<string>();
                List<int> awid = new List<int>();
                problem = new Question();
                problem.Info = new INFO();
                ++i;
                // The first info line holds a count, stored in Info.Year, that sizes Edaban and
                // later Correct; a second token "MINIPROBLEM" marks an unnumbered part.
                lineinfo = lines[i].Split(' ');
                problem.Info.Year = int.Parse(lineinfo[0]);
                if (lineinfo.Length == 2 && lineinfo[1] == "MINIPROBLEM") {
                    problem.Info.Month = -1;
                    skipma++;
                } else {
                    problem.Info.Month = 0;
                }
                // MINIPROBLEM parts do not advance the visible number. For parts normal,
                // MINIPROBLEM, normal, the numbers are 1, 1, 2.
                problem.Info.Num = setcnt-skipma;
                ++i;
                lineinfo = lines[i].Split(' ');
                problem.Info.Tags = new Tag[1];
                // The second info line has to hold six integers for the single tag.
                problem.Info.Tags[0] = new Tag(int.Parse(lineinfo[0]), int.Parse(lineinfo[1]), int.Parse(lineinfo[2]), int.Parse(lineinfo[3]), int.Parse(lineinfo[4]), int.Parse(lineinfo[5]));
                ++i;
                lineinfo = lines[i].Split(' ');
                // The third line is BaseLevel followed by branch labels. With Year 3 and a line "4
                // x y", BaseLevel is 4 and Edaban is {x, y, null}.
                problem.Info.BaseLevel = int.Parse(lineinfo[0]);
                problem.Edaban = new string[problem.Info.Year];
                for(tan=0;tan<problem.Info.Year;tan++) {
                    if (tan + 1 < lineinfo.Length) {
                        problem.Edaban[tan] = lineinfo[tan+1];
                    }
                }
                // Sub-questions take the group's exam and time types and keep a reference to the
                // group's INFO as ParentInfo.
                problem.Info.EType = ret.Info.EType;
                problem.Info.TType = ret.Info.TType;
                problem.ParentInfo = ret.Info;
                for (; i < lines.Length; i++) {
                    lineinfo = lines[i].Split(' ');
                    // A second token "APB" on the "!QUESTION_n" line makes the printer add a page
                    // break after this sub-question's choices.
                    if (lineinfo[0].IndexOf("!QUESTION_" + setcnt.ToString()) >= 0) {
                        if (lineinfo.Length > 1 && lineinfo[1] == "APB") {
                            problem.PageBreak = true;
                        } else {
                            problem.PageBreak = false;
                        }
                        break;
                    }
                }
                buff = "";
                ++i;
                for (; i < lines.Length; i++) {
                    if (lines[i].IndexOf("!COMMENT_" + setcnt.ToString()) >= 0) break;
                    buff = buff + lines[i] + "\n";
                }
                replaceTag(ref buff);
                problem.Body = buff;
                ret.Images.AddRange(GetImage(ref buff));
                flg = false;
                buff = "";
                ++i;
                // Reaching the next "!INFORMATION" first means the sub-question has no answers.
                // flg then skips the answer loop, and --i together with the ++i at the loop end
                // leaves i on that marker line for the next pass.
                for (; i < lines.Length; i++) {
                    if (lines[i].IndexOf("!ANSWER_" + setcnt.ToString() + "_1") >= 0) break;
                    if (lines[i].IndexOf("!INFORMATION_" + (setcnt + 1).ToString()) >= 0) {
                        flg = true;
                        --i;
                        break;
                    }
                    buff = buff + lines[i] + "\n";
                }
                replaceTag(ref buff);
                problem.BodyComment = buff;
                ret.Images.AddRange(GetImage(ref buff));
                // Each answer starts right after its "!ANSWER" marker, with an optional "--width
                // N" first line; without one the width is -1. The answer text runs to
                // "!COMMENT_n_k", and its comment runs to "!ANSWER_n_{k+1}" or
                // "!INFORMATION_{n+1}". For the last sub-question, the comment scan reaches end of
                // file and the loop ends there.
                while(i < lines.Length && !flg) {
                    buff = "";
                    ++i;
                    lineinfo = lines[i].Split(' ');
                    if (lineinfo[0] == "--width") {
                        awid.Add(int.Parse(lineinfo[1]));
                        ++i;
                    } else {
                        awid.Add(-1);
                    }
                    for (;i < lines.Length;i++) {
                        if (lines[i].IndexOf("!COMMENT_" + setcnt.ToString() + "_" + ansCnt.ToString()) >= 0) break;
                        buff = buff + lines[i] + "\n";
                    }
                    replaceTag(ref buff);
                    afile.Add(buff);
                    ret.Images.AddRange(GetImage(ref buff));
                    buff = "";
                    ++i;
                    for (; i < lines.Length; i++) {
                        if (lines[i].IndexOf("!ANSWER_" + setcnt.ToString() + "_" + (ansCnt + 1).ToString()) >= 0) break;
                        if (lines[i].IndexOf("!INFORMATION_" + (setcnt + 1).ToString()) >= 0) {
                            flg = true;
                            --i;
                            break;
                        }
                        buff = buff + lines[i] + "\n";
                    }
                    replaceTag(ref buff);
                    cfile.Add(buff);
                    ret.Images.AddRange(GetImage(ref buff));
                    ansCnt++;
                }
                // The three arrays are index-aligned: entry k of each belongs to the k-th answer
                // in file order.
                problem.Answer = afile.ToArray();
                problem.Comment = cfile.ToArray();
                problem.WidthAnaser = awid.ToArray();
                qtmp.Add(problem);
                ++i;
                setcnt++;
            }
            ret.Problem = qtmp.ToArray();
            return ret;
        }

        /// <summary>
        /// Parses a single question. The body runs from "!QUESTION" to "!COMMENT", and the comment
        /// runs to "!ANSWER_1". Then, for each k, there is an optional "--width N" line, the answer
        /// text up to "!COMMENT_k", and its comment up to "!ANSWER_{k+1}" or end of file. The
        /// number of answers is the number of these blocks.
        /// </summary>
        public Question ConvertQuestionAM(INFO info, string[] lines, int i) {
            Question ret = new Question();
            ret.Images = new List<Image>();
            ret.Info = info;
            string[] lineinfo;
            List<int> awid=new List<int>();
            for (; i < lines.Length; i++) {
                if (lines[i].IndexOf("!QUESTION") >= 0) break;
            }
            ++i;
            for (; i < lines.Length; i++) {
                if (lines[i].IndexOf("!COMMENT") >= 0) break;
                ret.Body = ret.Body + lines[i] + "\n";
            }
            replaceTag(ref ret.Body);
            ret.Images.AddRange(GetImage(ref ret.Body));
            ++i;
            for (; i < lines.Length; i++) {
                if (lines[i].IndexOf("!ANSWER_1") >= 0) break;
                ret.BodyComment = ret.BodyComment + lines[i] + "\n";
            }
            replaceTag(ref ret.BodyComment);
            ret.Images.AddRange(GetImage(ref ret.BodyComment));
            int ansCnt = 1;
            string buff;
            List<string> afile = new List<string>();
            List<string> cfile = new List<string>();
            // Steps past the "!ANSWER_1" marker. Later, the ++i at the loop end steps past each
            // following "!ANSWER_{k+1}" marker, so each pass starts on the answer's first line.
            ++i;
            while(i < lines.Length) {
                lineinfo = lines[i].Split(' ');
                if (lineinfo[0] == "--width") {
                    awid.Add(int.Parse(lineinfo[1]));
                    ++i;
                }else{
                    awid.Add(-1);
                }
                buff = "";
                for (; i < lines.Length; i++) {
                    if (lines[i].IndexOf("!COMMENT_" + ansCnt.ToString()) >= 0) break;
                    buff = buff + lines[i] + "\n";
                }
                replaceTag(ref buff);
                afile.Add(buff);
                ret.Images.AddRange(GetImage(ref buff));
                buff = "";
                ++i;
                for (; i < lines.Length; i++) {
                    if (lines[i].IndexOf("!ANSWER_" + (ansCnt + 1).ToString()) >= 0) break;
                    buff = buff + lines[i] + "\n";
                }
                replaceTag(ref buff);
                cfile.Add(buff);
                ret.Images.AddRange(GetImage(ref buff));
                ++i;
                ansCnt++;
            }
            ret.Answer = afile.ToArray();
            ret.Comment = cfile.ToArray();
            ret.WidthAnaser = awid.ToArray();
            return ret;
        }

        /// <summary>
        /// Each replacement is repeated until the before text no longer occurs, or done once when
        /// the after text itself holds the before text.
        /// </summary>
        private void replaceTag(ref string htmlsource) {
            if (htmlsource == null) return;
            for (int j = 0; j < tagrep.Length; j++) {
                // String.Replace swaps every current occurrence at once. The loop matters when a
                // replacement creates new occurrences: with before "ab" and after "b", "aab"
                // becomes "ab" and then "b".
                for (; ; ) {
                    int index = htmlsource.IndexOf(tagrep[j].before);
                    if (index != -1) {
                        htmlsource = htmlsource.Replace(tagrep[j].before, tagrep[j].after);
                        // Repeating in this case could never end, because each pass leaves the
                        // before text in place again.
                        if (tagrep[j].after.Contains(tagrep[j].before)) break;
                    } else {
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Collects every `&lt;img src="..."&gt;` in the text, in order. Each name is the text up
        /// to the next quote and is loaded from qfolder + name. The string itself is left
        /// unchanged, and a name that appears twice is loaded twice.
        /// </summary>
        private List<Image> GetImage(ref string htmlsource) {
            int idx;
            string buf;
            List<Image> rslt = new List<Image>();
            if (htmlsource == null) return rslt;
            Image itmp;
            for (int sindex = 0; ;) {
                sindex = htmlsource.IndexOf("<img src=\"",sindex);
                if (sindex == -1) {
                    break;
                }
                // Moving past the attribute start makes the next search begin after this image, so
                // each tag is taken once.
                sindex += "<img src=\"".Length;
                idx = htmlsource.IndexOf("\"", sindex);
                buf = htmlsource.Substring(sindex, idx - sindex);
                itmp = new Image();
                itmp.FileName = buf;
                itmp.Load(qfolder + buf);
                rslt.Add(itmp);
            }
            return rslt;
        }

        /// <summary>
        /// Returns every AM question in load order, unshuffled. It always lists positions 0 to 3,
        /// with choice 0 marked correct.
        /// </summary>
        public PlayQuestion[] GetPlayQuestionOfPatternAM() {
            List<PlayQuestion> qt = new List<PlayQuestion>();
            PlayQuestion qtmp;
            for (int j = 0; j < qdata.Length; j++) {
                qtmp = new PlayQuestion();
                qtmp.Quest = qdata[j];
                qtmp.Num = qdata[j].Info.Num;
                qtmp.Correct = new int[] { 0 };
                qtmp.Selected = new int[] { 0, 1, 2, 3 };
                qt.Add(qtmp);
            }
            return qt.ToArray();
        }
        /// <summary>
        /// For each parameter group of pattern sel, this picks one alternative at random and
        /// filters qdata by it, then draws up to Num distinct matches. With type ALL, the filter
        /// checks the tag prefix and the BaseLevel range; with a specific type, it checks the tag
        /// prefix and the exam type, with no level check. Only Tags[0] is compared. Afterwards the
        /// set is trimmed at random to needsNum.
        /// </summary>
        public PlayQuestion[] GetPlayQuestionOfPatternAM(int sel) {
            List<PlayQuestion> qt = new List<PlayQuestion>();
            PlayQuestion qtmp;
            Pattern p = pattern[sel];
            Question[] qf;
            int[] set;
            PetternParam param;
            int cnt = 0,tmp;
            for (int i = 0; i < p.Param.Length; i++) {
                tmp = r.Next(0, p.Param[i].Length);
                param = p.Param[i][tmp];
                // The tag prefix goes as deep as the first negative level. G1=2, G2=5, G3=-1
                // matches questions whose first tag has G1 2 and G2 5.
                if (param.typeExam == TypeExam.ALL) {
                    if (param.G4 >= 0) {
                        qf = qdata.Where(x => 
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.Tags[0].G4 == param.G4 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else if (param.G3 >= 0) {
                        qf = qdata.Where(x => 
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else if (param.G2 >= 0) {
                        qf = qdata.Where(x => 
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else if (param.G1 >= 0) {
                        qf = qdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else {
                        qf = qdata.Where(x =>
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    }
                } else {
                    if (param.G4 >= 0) {
                        qf = qdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.Tags[0].G4 == param.G4 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    } else if (param.G3 >= 0) {
                        qf = qdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();

                    } else if (param.G2 >= 0) {
                        qf = qdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    } else if (param.G1 >= 0) {
                        qf = qdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    } else {
                        qf = qdata.Where(x =>
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    }
                }
                // If fewer questions match than Num, all matches are taken in random order; none
                // match gives none.
                set = GetRandom(param.Num, qf.Length);
                for (int j = 0; j < set.Length; j++) {
                    qtmp = new PlayQuestion();
                    qtmp.Quest = qf[set[j]];
                    qtmp.Num = cnt + 1;
                    qtmp.Selected = new int[4];
                    // A random ordering of four choices, with Correct set to the display position
                    // that holds file answer 0.
                    tmp=r.Next(0, 24);
                    qtmp.Selected[0] = pselected[tmp][0];
                    qtmp.Selected[1] = pselected[tmp][1];
                    qtmp.Selected[2] = pselected[tmp][2];
                    qtmp.Selected[3] = pselected[tmp][3];
                    qtmp.Correct = new int[1];
                    if (qtmp.Selected[0] == 0) {
                        qtmp.Correct[0] = 0;
                    } else if(qtmp.Selected[1] == 0) {
                        qtmp.Correct[0] = 1;
                    } else if (qtmp.Selected[2] == 0) {
                        qtmp.Correct[0] = 2;
                    } else if (qtmp.Selected[3] == 0) {
                        qtmp.Correct[0] = 3;
                    }
                    qtmp.Good = false;
                    qt.Add(qtmp);
                    cnt++;
                }
            }
            // Removal leaves the Num values set above as they were, so they can have gaps: 1,2,3
            // with the second removed gives 1,3. The printers number by array position instead.
            while (p.needsNum < qt.Count) {
                qt.RemoveAt(r.Next(0,qt.Count));
            }
            return qt.ToArray();
        }

        /// <summary>
        /// The grouped counterpart of the AM pattern draw, using the same filters on gqdata. The
        /// group's body, comment, images and INFO are shared by reference with the loaded data.
        /// Each sub-question gets a full shuffle of all its answers.
        /// </summary>
        public GroupPlayQuestion[] GetPlayQuestionOfPatternPM(int sel) {
            List<GroupPlayQuestion> qt = new List<GroupPlayQuestion>();
            GroupPlayQuestion qtmp;
            Pattern p = pattern[sel];
            GroupQuestion[] qf;
            int[] set;
            PetternParam param;
            int cnt = 0,tmp2;
            for (int i = 0; i < p.Param.Length; i++) {
                tmp2 = r.Next(0, p.Param[i].Length);
                param = p.Param[i][tmp2];
                if (param.typeExam == TypeExam.ALL) {
                    if (param.G4 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.Tags[0].G4 == param.G4 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else if (param.G3 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else if (param.G2 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else if (param.G1 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    } else {
                        qf = gqdata.Where(x =>
                            x.Info.BaseLevel >= param.minLevel &&
                            x.Info.BaseLevel <= param.maxLevel
                            ).ToArray();
                    }
                } else {
                    if (param.G4 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.Tags[0].G4 == param.G4 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    } else if (param.G3 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.Tags[0].G3 == param.G3 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();

                    } else if (param.G2 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.Tags[0].G2 == param.G2 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    } else if (param.G1 >= 0) {
                        qf = gqdata.Where(x =>
                            x.Info.Tags[0].G1 == param.G1 &&
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    } else {
                        qf = gqdata.Where(x =>
                            x.Info.EType == param.typeExam
                            ).ToArray();
                    }
                }
                set = GetRandom(param.Num, qf.Length);
                for (int j = 0; j < set.Length; j++) {
                    qtmp = new GroupPlayQuestion();
                    qtmp.Body = qf[set[j]].Body;
                    qtmp.BodyComment = qf[set[j]].BodyComment;
                    qtmp.Images = qf[set[j]].Images;
                    qtmp.Info = qf[set[j]].Info;
                    qtmp.Num = cnt + 1;
                    qtmp.Problem = new PlayQuestion[qf[set[j]].Problem.Length];
                    for (int k = 0; k < qf[set[j]].Problem.Length; k++) {
                        qtmp.Problem[k] = new PlayQuestion();
                        qtmp.Problem[k].Quest = qf[set[j]].Problem[k];
                        qtmp.Problem[k].Num = k + 1;
                        qtmp.Problem[k].Selected = new int[4];
                        // This replaces the array made on the line above with a permutation of
                        // every answer index.
                        qtmp.Problem[k].Selected=GetRandom(qtmp.Problem[k].Quest.Answer.Length, qtmp.Problem[k].Quest.Answer.Length);
                        // The first Info.Year answers in file order are the correct ones.
                        // Correct[l] is the display position of answer l. With Year 2 and Selected
                        // {2,0,3,1}, Correct is {1,3}, printed as イ and エ.
                        qtmp.Problem[k].Correct = new int[qtmp.Problem[k].Quest.Info.Year];
                        for (int l = 0; l < qtmp.Problem[k].Quest.Info.Year; l++) {
                            for (int g = 0; g < qtmp.Problem[k].Selected.Length; g++) {
                                if (qtmp.Problem[k].Selected[g] == l) {
                                    qtmp.Problem[k].Correct[l] = g;
                                }
                            }
                        }
                        qtmp.Problem[k].Good = false;
                    }
                    qt.Add(qtmp);
                    cnt++;
                }
            }
            while (p.needsNum < qt.Count) {
                qt.RemoveAt(r.Next(0, qt.Count));
            }
            return qt.ToArray();
        }
        

        #region Inner class
        /// <summary>
        /// One row of the PM answer tables. repToi and repSetumon count the following rows of the
        /// same group and sub-question, and are filled by the backward pass in GetTestPrintPM.
        /// </summary>
        private class Fairing {
            public int Toi;
            public int repToi;
            public int Setumon;
            public int repSetumon;
            public string Eda;
            public string Answer;
            public int Point;
        }
    #endregion

        #region private value
        /// <summary>
        /// Choice labels by display position; labels exist for positions 0 to 14.
        /// </summary>
        private static string[] aiueo = new string[] { "ア", "イ", "ウ", "エ", "オ", "カ", "キ", "ク", "ケ", "コ", "サ", "シ", "ス", "セ", "ソ" };
        #endregion
    }
}
