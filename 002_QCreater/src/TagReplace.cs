using System;
using System.Collections.Generic;
using System.IO;

namespace QCreater
{
    [Serializable]
    public class TagReplace
    {
        public string before;

        public string after;

        /// <summary>
        /// Parses folderpath + "tagreplace.txt" (Shift-JIS) into rules of "before after" lines;
        /// only the first space splits. folderpath must end with a separator. Lines without a
        /// space are skipped.
        /// </summary>
        public static TagReplace[] GetTagReplace(string folderpath)
        {
            string[] lines = File.ReadAllLines(folderpath + @"tagreplace.txt", System.Text.Encoding.GetEncoding("shift_jis"));
            List<TagReplace> rules = new List<TagReplace>();
            foreach (string line in lines)
            {
                int m = line.IndexOf(' ');
                if (m < 0) continue;
                rules.Add(new TagReplace() { before = line.Substring(0, m), after = line.Substring(m + 1) });
            }
            return rules.ToArray();
        }
    }
}
