/*
 * Defines the serializable data for a question: text, answers with widths, comments, images and an
 * INFO record with its Tags, along with the enums they use. Only Question's two computed
 * properties and Image.Load hold logic.
 */
using System;
using System.Collections.Generic;

namespace QCreater
{
    [Serializable]
    public class Question
    {
        public INFO Info;
        public string Body;
        public string[] Answer;
        public int[] WidthAnaser;
        public bool PageBreak;
        public string[] Comment;
        public string BodyComment;
        public List<Image> Images;
        public INFO ParentInfo;
        public string[] Edaban;
        /// <summary>
        /// True only if every WidthAnaser entry is positive. The widths {120, 0} give false, an
        /// empty array gives true, and a null array throws.
        /// </summary>
        public bool AutoSize
        {
            get
            {
                for (int i = 0; i < WidthAnaser.Length; i++)
                {
                    if (WidthAnaser[i] <= 0)
                    {
                        return false;
                    }
                }
                return true;
            }
        }

        /// <summary>
        /// True whenever Answer and Edaban differ in length, such as 1 answer against 4 Edaban
        /// entries, and false when the lengths match.
        /// </summary>
        public bool IsMarkType
        {
            get
            {
                if (Answer.Length == Edaban.Length)
                {
                    return false;
                }
                return true;
            }
        }
    }

    [Serializable]
    public class Image
    {
        public string FileName;
        public byte[] Data;
        /// <summary>
        /// Sizes Data to the file length and fills it with one Read. FileName is not set here.
        /// </summary>
        public void Load(string path)
        {
            System.IO.FileStream fs = new System.IO.FileStream(path,
    System.IO.FileMode.Open,
    System.IO.FileAccess.Read);

            this.Data = new byte[fs.Length];

             fs.Read(this.Data, 0, Data.Length);
             fs.Close();

        }
    }

    [Serializable]
    public class Tag
    {
        public int G1;
        public int G2;
        public int G3;
        public int G4;
        public int G5;
        public int G6;

        /// <summary>
        /// Each shorter overload sets only the leading fields, and the rest keep 0.
        /// </summary>
        public Tag(int g1, int g2, int g3, int g4, int g5, int g6)
        {
            G1 = g1;
            G2 = g2;
            G3 = g3;
            G4 = g4;
            G5 = g5;
            G6 = g6;

        }

        public Tag(int g1, int g2, int g3, int g4, int g5)
        {
            G1 = g1;
            G2 = g2;
            G3 = g3;
            G4 = g4;
            G5 = g5;
        }

        public Tag(int g1, int g2, int g3, int g4)
        {
            G1 = g1;
            G2 = g2;
            G3 = g3;
            G4 = g4;
        }

        public Tag(int g1, int g2, int g3)
        {
            G1 = g1;
            G2 = g2;
            G3 = g3;
        }
        public Tag(int g1, int g2)
        {
            G1 = g1;
            G2 = g2;
        }
        public Tag(int g1)
        {
            G1 = g1;
        }

    }

    [Serializable]
    public class INFO
    {
        public int Year;
        public int Month;
        public TypeExam EType;
        public TypeTime TType;
        public int Num;
        public Tag[] Tags;
        public int BaseLevel;
    }

    /// <summary>
    /// ALL has the same value 0 as None, so the two compare equal.
    /// </summary>
    public enum TypeExam
    {
        None = 0x0,
        FE = 0x1,
        IP = 0x2,
        AP = 0x3,
        ES = 0x4,
        AU = 0x5,
        DB = 0x6,
        PM = 0x7,
        SC = 0x8,
        ST = 0x9,
        SA = 0xA,
        NW = 0xB,
        SM = 0xC,
        /// <summary>
        /// What a pattern's level entry leaves in typeExam: select by level, not by exam.
        /// </summary>
        ALL = 0x0
    } 
    /// <summary>
    /// NLA reuses 0 and so equals None. ZS1 to OG2 continue after ZK as 4 to 7.
    /// </summary>
    public enum TypeExamBOKI
    {
        None = 0,
        NI3 = 1,
        NI2 = 2,
        ZK = 3,
        ZS1,
        ZS2,
        ZS3,
        OG2,
        /// <summary>
        /// What PatternBoki.GetPattern leaves in typeExam for a level entry: select by level.
        /// </summary>
        NLA = 0
    } 
    /// <summary>
    /// None is the default, and TTime keeps it for a type line that is neither AM nor PM.
    /// </summary>
    public enum TypeTime
    {
        None,
        AM,
        PM
    }
}
