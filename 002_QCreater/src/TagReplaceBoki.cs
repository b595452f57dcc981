/*
 * Loads tag replacement rules from a Shift JIS text file, one rule per line, into an array of
 * TagReplaceBoki objects.
 */
using System;
using System.Collections.Generic;
using System.IO;

namespace QCreater
{
    [Serializable]
    public class TagReplaceBoki
    {
        public string before;

        public string[] after;

        public string enter;

        public static TagReplaceBoki[] GetTagReplace(string folderpath)
        {
            System.Text.Encoding enc = System.Text.Encoding.GetEncoding("shift_jis");
            // The file name is appended directly, so folderpath must already end with a path
            // separator.
            string[] lines = File.ReadAllLines(folderpath + @"tagreplace2.txt", enc);
            int m;

            TagReplaceBoki rule;
            List<TagReplaceBoki> rules = new List<TagReplaceBoki>();
            for (int i = 0; i < lines.Length; i++)
            {
                // Only the first space splits the line; for example "a x,y" gives before "a" and
                // after {"x","y"}.
                m = lines[i].IndexOf(' ');
                // Lines with no space produce no rule.
                if (m < 0) continue;
                rule = new TagReplaceBoki();
                rule.before = lines[i].Substring(0, m);
                rule.after = lines[i].Substring(m + 1).Split(',');
                rules.Add(rule);
            }
            return rules.ToArray();
        }
    }
}
