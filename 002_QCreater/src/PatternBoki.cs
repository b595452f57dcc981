using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.IO;

namespace QCreater
{
    [Serializable]
    public class PatternBoki
    {
        public string Name;
        public TypeTime TTime;
        public int needsNum;
        public int needsIndicateAccounts;
        public PetternParamBoki[][] Param;

        /// <summary>
        /// Reads patternBK.txt from folderpath as Shift-JIS. folderpath is joined by plain
        /// concatenation, so it must already end with a path separator.
        /// </summary>
        public static PatternBoki[] GetPattern(string folderpath)
        {
            Encoding enc = Encoding.GetEncoding("shift_jis");
            string[] strArray;
            string[] strArray2;
            string[] strArray3;
            string[] strArray4;
            int i;
            int j;
            List<PatternBoki> list = new List<PatternBoki>();
            List<PetternParamBoki[]> list2 = new List<PetternParamBoki[]>();
            PatternBoki item = new PatternBoki();
            // Lines are read by index because a header consumes the following line (or two) as
            // well as its own.
            for (strArray = File.ReadAllLines(folderpath + @"patternBK.txt", enc), i = 0; i < strArray.Length; i++)
            {
                // Any line containing '!' starts a new pattern. The name is the text after the
                // first character, so the '!' is expected in column 0.
                if (strArray[i].IndexOf("!") >= 0)
                {
                    // The pattern built so far is stored only when i > 0. If the file does not
                    // start with a header, the parameter rows before the first header are dropped.
                    if (i > 0)
                    {
                        item.Param = list2.ToArray();
                        list.Add(item);
                    }
                    item = new PatternBoki();
                    item.Name = strArray[i].Substring(1);
                    list2 = new List<PetternParamBoki[]>();
                    // The line after a header holds the type line. An optional "//" comment line
                    // may come between them, but only one is skipped.
                    i++;
                    if (strArray[i][0] == '/' && strArray[i][1] == '/')
                    {
                        i++;
                    }
                    // Type line format: "AM needsNum needsIndicateAccounts" or "PM needsNum". For
                    // any other first token, TTime stays None but needsNum is still parsed.
                    string[] strArray5 = strArray[i].Split(new char[]
					{
						' '
					});
                    if (strArray5[0] == "AM")
                    {
                        item.TTime = TypeTime.AM;
                        item.needsIndicateAccounts = int.Parse(strArray5[2]);
                    }
                    else if (strArray5[0] == "PM")
                    {
                        item.TTime = TypeTime.PM;
                    }
                    item.needsNum = int.Parse(strArray5[1]);
                }
                else
                {
                    PetternParamBoki item2;
                    List<PetternParamBoki> list3 = new List<PetternParamBoki>();
                    // A parameter row is made of '/'-separated entries. Each entry is
                    // "tags,level,count", for example "3 1 2,2-4,5".
                    strArray2 = strArray[i].Split(
						new char[]
						{
							'/'
						}
					);
                    for (j = 0; j < strArray2.Length; j++)
                    {
                        item2 = new PetternParamBoki();
                        strArray3 =
								strArray2[j].Split(
									new char[]
									{
										','
									}
								);
                        // Empty entries, such as a trailing '/', are skipped. Any other entry must
                        // have three comma parts, or the [1] and [2] indexing throws.
                        if (strArray3.Length != 1 || !(strArray3[0] == ""))
                        {
                            strArray4 = strArray3[0].Split(
								new char[]
								{
									' '
								}
							);
                            if (strArray4.Length > 0)
                            {
                                // The first token is either a numeric G1, "*" (G1 = -1, meaning
                                // any), or an account name stored in ACName with G1 left at -1.
                                if (!int.TryParse(strArray4[0], out item2.G1))
                                {
                                    if (strArray4[0] == "*")
                                    {
                                        item2.G1 = -1;
                                    }
                                    else
                                    {
                                        item2.ACName = strArray4[0];
                                    }
                                }
                                // G2 to G4 must be integers when present. int.Parse throws on
                                // anything else.
                                if (strArray4.Length > 1)
                                {
                                    item2.G2 = int.Parse(strArray4[1]);
                                    if (strArray4.Length > 2)
                                    {
                                        item2.G3 = int.Parse(strArray4[2]);
                                        if (strArray4.Length > 3)
                                        {
                                            item2.G4 = int.Parse(strArray4[3]);
                                        }
                                    }
                                }
                            }
                            strArray4 = strArray3[1].Split('-');
                            // A single value is either a fixed level (min = max), or an exam code
                            // that sets typeExam and leaves the levels at 0. Unknown codes change
                            // nothing.
                            if (strArray4.Length == 1)
                            {
                                if (int.TryParse(strArray4[0], out item2.maxLevel))
                                {
                                    item2.minLevel = item2.maxLevel;
                                }
                                else if (strArray4[0] == "NI2")
                                {
                                    item2.typeExam = TypeExamBOKI.NI2;
                                }
                                else if (strArray4[0] == "NI3")
                                {
                                    item2.typeExam = TypeExamBOKI.NI3;
                                }
                                else if (strArray4[0] == "ZS1")
                                {
                                    item2.typeExam = TypeExamBOKI.ZS1;
                                }
                                else if (strArray4[0] == "ZS2")
                                {
                                    item2.typeExam = TypeExamBOKI.ZS2;
                                }
                                else if (strArray4[0] == "ZS3")
                                {
                                    item2.typeExam = TypeExamBOKI.ZS3;
                                }
                                else if (strArray4[0] == "OG2")
                                {
                                    item2.typeExam = TypeExamBOKI.OG2;
                                }
                            }
                            else if (strArray4.Length == 2)
                            {
                                item2.maxLevel = int.Parse(strArray4[1]);
                                item2.minLevel = int.Parse(strArray4[0]);
                                // A reversed range is swapped, so "4-2" is stored the same as
                                // "2-4".
                                if (item2.maxLevel < item2.minLevel)
                                {
                                    int maxLevel = item2.maxLevel;
                                    item2.maxLevel = item2.minLevel;
                                    item2.minLevel = maxLevel;
                                }
                            }
                            item2.Num = int.Parse(strArray3[2]);
                            list3.Add(item2);
                        }
                    }
                    // Rows with no valid entries are not added, so every Param group is non-empty.
                    if (list3.Count > 0)
                    {
                        list2.Add(list3.ToArray());
                    }
                }
            }
            // Flushes the last pattern. An empty file still returns one pattern with a null Name.
            item.Param = list2.ToArray();
            list.Add(item);
            return list.ToArray();
        }
    }
}
