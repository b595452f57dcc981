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

        /// <summary>
        /// Parses folderpath + "tagreplace2.txt" into rules; folderpath is concatenated directly,
        /// so it must end with a separator. Lines without a space are skipped.
        /// </summary>
        public static TagReplaceBoki[] GetTagReplace(string folderpath)
        {
            System.Text.Encoding enc = System.Text.Encoding.GetEncoding("shift_jis");
            string[] lines = File.ReadAllLines(folderpath + @"tagreplace2.txt", enc);
            int m;

            TagReplaceBoki Bokimon = new TagReplaceBoki();
            List<TagReplaceBoki> Bokimon2 = new List<TagReplaceBoki>();
            for (int i = 0; i < lines.Length; i++)
            {
                // Only the first space splits, so "a b,c d" gives before "a" and after ["b", "c
                // d"].
                m = lines[i].IndexOf(' ');
                if (m < 0) continue;
                Bokimon = new TagReplaceBoki();
                Bokimon.before = lines[i].Substring(0, m);
                string t = lines[i].Substring(m + 1);
                // An empty remainder yields one empty tag.
                Bokimon.after = t.Split(',');
                Bokimon2.Add(Bokimon);
            }
            return Bokimon2.ToArray();
        }
    }
}
