/*
 * Parses a Shift JIS text file of patterns into PatternBoki objects, each with a name, a time
 * slot, counts and a jagged grid of PetternParamBoki entries. GetPattern walks the lines once and
 * keeps the pattern being built and its row list as loop state. A line containing "!" closes the
 * current pattern and opens a new one, which takes its settings from the line after it. Every
 * other line becomes one row of slash-separated entries, and the pattern still open at the end is
 * closed after the loop.
 */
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
        /// <summary>
        /// One inner array per data line that kept at least one entry, in file order.
        /// </summary>
        public PetternParamBoki[][] Param;

        /// <summary>
        /// folderpath is joined by plain concatenation, so it needs its own trailing separator. An
        /// empty file still returns one pattern, with a null Name and an empty Param.
        /// </summary>
        public static PatternBoki[] GetPattern(string folderpath)
        {
            Encoding enc = Encoding.GetEncoding("shift_jis");
            string[] entries;
            string[] parts;
            string[] tokens;
            int i;
            int j;
            List<PatternBoki> patterns = new List<PatternBoki>();
            List<PetternParamBoki[]> rows = new List<PetternParamBoki[]>();
            PatternBoki pattern = new PatternBoki();
            string[] lines = File.ReadAllLines(folderpath + @"patternBK.txt", enc);
            for (i = 0; i < lines.Length; i++)
            {
                // A "!" anywhere in the line makes it a header, not only at the start.
                if (lines[i].IndexOf("!") >= 0)
                {
                    // At i == 0 the initial blank pattern is dropped. If the file starts with data
                    // lines instead, those rows go into a nameless pattern, which is added here
                    // when the first header arrives.
                    if (i > 0)
                    {
                        pattern.Param = rows.ToArray();
                        patterns.Add(pattern);
                    }
                    pattern = new PatternBoki();
                    // Drops the first character, so the name is expected right after a leading
                    // "!".
                    pattern.Name = lines[i].Substring(1);
                    rows = new List<PetternParamBoki[]>();
                    // Consumes the type line, and the loop's own increment then steps past it. A
                    // header on the last line, or a next line shorter than two characters, throws.
                    i++;
                    if (lines[i][0] == '/' && lines[i][1] == '/')
                    {
                        i++;
                    }
                    // For example, "AM 10 3" gives TTime AM, needsNum 10 and needsIndicateAccounts
                    // 3, while "PM 10" needs only two fields. Any other first word leaves TTime at
                    // None but still parses needsNum.
                    string[] typeLine = lines[i].Split(' ');
                    if (typeLine[0] == "AM")
                    {
                        pattern.TTime = TypeTime.AM;
                        pattern.needsIndicateAccounts = int.Parse(typeLine[2]);
                    }
                    else if (typeLine[0] == "PM")
                    {
                        pattern.TTime = TypeTime.PM;
                    }
                    pattern.needsNum = int.Parse(typeLine[1]);
                }
                else
                {
                    PetternParamBoki param;
                    List<PetternParamBoki> row = new List<PetternParamBoki>();
                    // Each entry is "spec,level,count". An empty entry, such as one from a blank
                    // line or a trailing slash, is skipped.
                    entries = lines[i].Split('/');
                    for (j = 0; j < entries.Length; j++)
                    {
                        param = new PetternParamBoki();
                        parts = entries[j].Split(',');
                        if (parts.Length != 1 || parts[0] != "")
                        {
                            tokens = parts[0].Split(' ');
                            if (tokens.Length > 0)
                            {
                                // A failed TryParse still writes 0, so the entry "ABC 2" ends with
                                // ACName "ABC", G1 0 and G2 2. Only "*" sets G1 back to -1.
                                if (!int.TryParse(tokens[0], out param.G1))
                                {
                                    if (tokens[0] == "*")
                                    {
                                        param.G1 = -1;
                                    }
                                    else
                                    {
                                        param.ACName = tokens[0];
                                    }
                                }
                                if (tokens.Length > 1)
                                {
                                    param.G2 = int.Parse(tokens[1]);
                                    if (tokens.Length > 2)
                                    {
                                        param.G3 = int.Parse(tokens[2]);
                                        if (tokens.Length > 3)
                                        {
                                            param.G4 = int.Parse(tokens[3]);
                                        }
                                    }
                                }
                            }
                            tokens = parts[1].Split('-');
                            if (tokens.Length == 1)
                            {
                                // A non-number sets maxLevel to 0 first, so an exam code leaves
                                // both levels at 0. An unknown code also leaves typeExam at None.
                                if (int.TryParse(tokens[0], out param.maxLevel))
                                {
                                    param.minLevel = param.maxLevel;
                                }
                                else if (tokens[0] == "NI2")
                                {
                                    param.typeExam = TypeExamBOKI.NI2;
                                }
                                else if (tokens[0] == "NI3")
                                {
                                    param.typeExam = TypeExamBOKI.NI3;
                                }
                                else if (tokens[0] == "ZS1")
                                {
                                    param.typeExam = TypeExamBOKI.ZS1;
                                }
                                else if (tokens[0] == "ZS2")
                                {
                                    param.typeExam = TypeExamBOKI.ZS2;
                                }
                                else if (tokens[0] == "ZS3")
                                {
                                    param.typeExam = TypeExamBOKI.ZS3;
                                }
                                else if (tokens[0] == "OG2")
                                {
                                    param.typeExam = TypeExamBOKI.OG2;
                                }
                            }
                            else if (tokens.Length == 2)
                            {
                                param.maxLevel = int.Parse(tokens[1]);
                                param.minLevel = int.Parse(tokens[0]);
                                // "5-2" parses as max 2 and min 5, then is swapped to min 2 and
                                // max 5. Three or more dash parts set neither level.
                                if (param.maxLevel < param.minLevel)
                                {
                                    int maxLevel = param.maxLevel;
                                    param.maxLevel = param.minLevel;
                                    param.minLevel = maxLevel;
                                }
                            }
                            // An entry with fewer than three comma fields throws here or at
                            // parts[1].
                            param.Num = int.Parse(parts[2]);
                            row.Add(param);
                        }
                    }
                    if (row.Count > 0)
                    {
                        rows.Add(row.ToArray());
                    }
                }
            }
            // Closes the last pattern, which no later header reaches.
            pattern.Param = rows.ToArray();
            patterns.Add(pattern);
            return patterns.ToArray();
        }
    }
}
