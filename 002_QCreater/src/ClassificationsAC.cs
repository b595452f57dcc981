using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace QCreater
{
    /// <summary>
    /// An account: its codes (TCode, LCode) and its name.
    /// </summary>
    [Serializable]
    public class LargeClassification
    {
        public int TCode;
        public int LCode;
        public string LName;
    }

    /// <summary>
    /// The account table of the bookkeeping exams.
    /// </summary>
    [Serializable]
    public class ClassificationsAC
    {
        public LargeClassification[] LargeClass;

        /// <summary>
        /// Reads folderpath + "classificationBK.txt" (Shift-JIS), one account a line:
        /// "TCode LCode name", for example "1 1 現金". Lines with fewer than three parts are
        /// skipped. folderpath must end with a separator.
        /// </summary>
        public static ClassificationsAC GetClassifications(string folderpath)
        {
            string[] lines = File.ReadAllLines(folderpath + @"classificationBK.txt", System.Text.Encoding.GetEncoding("shift_jis"));
            List<LargeClassification> list = new List<LargeClassification>();
            foreach (string line in lines)
            {
                string[] tmp = line.Split(' ');
                if (tmp.Length < 3) continue;
                list.Add(new LargeClassification() { TCode = int.Parse(tmp[0]), LCode = int.Parse(tmp[1]), LName = tmp[2] });
            }
            return new ClassificationsAC() { LargeClass = list.ToArray() };
        }

        /// <summary>
        /// The account of that name, or null when the table has none.
        /// </summary>
        public LargeClassification GetLargeClassification(string name)
        {
            return LargeClass.FirstOrDefault(one => one.LName == name);
        }
    }

    [Serializable]
    public class ConfigBOKI
    {
        public ClassificationsAC classes;
        public PatternBoki[] pattern;
        public TagReplaceBoki[] tagrep;
    }
}
