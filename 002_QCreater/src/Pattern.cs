using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace QCreater
{
    [Serializable]
    public class Pattern
    {
        public string Name;
        public TypeTime TTime;
        public int needsNum;
        public PetternParam[][] Param;

        /// <summary>
        /// Reads pattern.txt from folderpath as Shift-JIS, in the layout of patternBK.txt: a
        /// "!Name" header, an optional "//" comment line, the type line "AM needsNum" or
        /// "PM needsNum", then rows of '/'-separated "G1 G2 G3 G4,level,count" entries. The level
        /// is a number, a range such as "2-4" (a reversed range is swapped) or an exam code such as
        /// "FE". folderpath is joined by plain concatenation, so it must end with a separator.
        /// </summary>
        public static Pattern[] GetPattern(string folderpath)
        {
            string[] lines = File.ReadAllLines(folderpath + @"pattern.txt", Encoding.GetEncoding("shift_jis"));
            List<Pattern> list = new List<Pattern>();
            List<PetternParam[]> rows = new List<PetternParam[]>();
            Pattern item = new Pattern();
            for (int i = 0; i < lines.Length; i++)
            {
                if (lines[i].StartsWith("!"))
                {
                    if (i > 0)
                    {
                        item.Param = rows.ToArray();
                        list.Add(item);
                    }
                    item = new Pattern();
                    item.Name = lines[i].Substring(1);
                    rows = new List<PetternParam[]>();
                    i++;
                    if (lines[i].StartsWith("//"))
                        i++;
                    string[] type = lines[i].Split(' ');
                    if (type[0] == "AM")
                        item.TTime = TypeTime.AM;
                    else if (type[0] == "PM")
                        item.TTime = TypeTime.PM;
                    item.needsNum = int.Parse(type[1]);
                    continue;
                }
                List<PetternParam> row = new List<PetternParam>();
                foreach (string entry in lines[i].Split('/'))
                {
                    if (entry == "")
                        continue;
                    string[] parts = entry.Split(',');
                    PetternParam prm = new PetternParam();
                    string[] tags = parts[0].Split(' ');
                    if (tags[0] != "*")
                        prm.G1 = int.Parse(tags[0]);
                    if (tags.Length > 1)
                        prm.G2 = int.Parse(tags[1]);
                    if (tags.Length > 2)
                        prm.G3 = int.Parse(tags[2]);
                    if (tags.Length > 3)
                        prm.G4 = int.Parse(tags[3]);
                    string[] level = parts[1].Split('-');
                    if (level.Length == 2)
                    {
                        prm.minLevel = Math.Min(int.Parse(level[0]), int.Parse(level[1]));
                        prm.maxLevel = Math.Max(int.Parse(level[0]), int.Parse(level[1]));
                    }
                    else if (int.TryParse(level[0], out prm.maxLevel))
                        prm.minLevel = prm.maxLevel;
                    else
                        // An exam code selects by exam and leaves the levels at 0. Unknown codes
                        // change nothing.
                        Enum.TryParse(level[0], out prm.typeExam);
                    prm.Num = int.Parse(parts[2]);
                    row.Add(prm);
                }
                if (row.Count > 0)
                    rows.Add(row.ToArray());
            }
            item.Param = rows.ToArray();
            list.Add(item);
            return list.ToArray();
        }
    }
}
