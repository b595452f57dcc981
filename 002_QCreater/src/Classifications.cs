using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace QCreater
{
    /// <summary>
    /// The classification table of the information exams' tags: each entry's codes (G1, G2, ...)
    /// and its name.
    /// </summary>
    [Serializable]
    public class Classifications
    {
        public int[][] Codes;
        public string[] Names;

        /// <summary>
        /// Reads folderpath + "classification.txt" (Shift-JIS), one entry a line: the codes then
        /// the name, separated by spaces, for example "1 2 アルゴリズム". Blank lines are skipped.
        /// </summary>
        public static Classifications GetClassifications(string folderpath)
        {
            string[] lines = File.ReadAllLines(folderpath + @"classification.txt", System.Text.Encoding.GetEncoding("shift_jis"));
            List<int[]> codes = new List<int[]>();
            List<string> names = new List<string>();
            foreach (string line in lines.Where(one => one.Trim().Length > 0))
            {
                string[] tmp = line.Split(' ');
                codes.Add(tmp.Take(tmp.Length - 1).Select(int.Parse).ToArray());
                names.Add(tmp[tmp.Length - 1]);
            }
            return new Classifications() { Codes = codes.ToArray(), Names = names.ToArray() };
        }
    }

    [Serializable]
    public class ConfigWELRIVEL
    {
        public Classifications classes;
        public Pattern[] pattern;
        public TagReplace[] tagrep;
    }
}
