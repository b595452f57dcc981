using System;
using System.Collections.Generic;
using System.Linq;

namespace QCreater
{
    /// <summary>
    /// Source of a bookkeeping question, read from the line after !INFORMATION.
    /// </summary>
    [Serializable]
    public class InfoSiwake
    {
        public int Year;
        public int Month;
        public TypeExamBOKI EType;
        public int Grade;
        public int LNum;
        public int SNum;
        public int BaseLevel;
    }

    /// <summary>
    /// A journal-entry question. Answer holds the answer, then each alternative answer.
    /// </summary>
    [Serializable]
    public class QuestionSiwake
    {
        public InfoSiwake Info;
        public string Body;
        public string BodyComment;
        public List<AnsSiwake[]> Answer;

        /// <summary>
        /// True when, in every answer, the debit lines add up to the credit lines.
        /// </summary>
        public bool IsAnsEquals
        {
            get
            {
                return Answer.All(ans =>
                    ans.Where(one => one.Switch).Sum(one => one.Value) ==
                    ans.Where(one => !one.Switch).Sum(one => one.Value));
            }
        }

        /// <summary>
        /// True when the answer (not an alternative) uses the account g1, g2.
        /// </summary>
        public bool GetAC(int g1, int g2)
        {
            return Answer[0].Any(one => one.ACCode.G1 == g1 && one.ACCode.G2 == g2);
        }
    }

    /// <summary>
    /// A bookkeeping question other than a journal entry: Answer_1 is the answer sheet and
    /// Answer_2 the answer example.
    /// </summary>
    [Serializable]
    public class QuestionSimple
    {
        public InfoSiwake Info;
        public string Body;
        public string BodyComment;
        public string Answer_1;
        public string Answer_2;
    }

    /// <summary>
    /// One line of a journal entry. Switch is true for a debit line.
    /// </summary>
    [Serializable]
    public class AnsSiwake
    {
        public bool Switch;
        public string ACName;
        public TagSiwake ACCode;
        public int Value;
    }

    /// <summary>
    /// An account's codes. Two codes with the same G1 and G2 are equal, so they are one key of a
    /// dictionary.
    /// </summary>
    [Serializable]
    public class TagSiwake
    {
        public int G1;
        public int G2;

        public TagSiwake()
        {
        }

        public TagSiwake(LargeClassification lc)
        {
            G1 = lc.TCode;
            G2 = lc.LCode;
        }

        public override bool Equals(object obj)
        {
            TagSiwake other = obj as TagSiwake;
            return other != null && other.G1 == G1 && other.G2 == G2;
        }

        public override int GetHashCode()
        {
            return G1 * 1000 + G2;
        }
    }

    /// <summary>
    /// Compares accounts by G1 and G2.
    /// </summary>
    public class Compare : IEqualityComparer<TagSiwake>
    {
        public bool Equals(TagSiwake x, TagSiwake y)
        {
            return x.G1 == y.G1 && x.G2 == y.G2;
        }

        public int GetHashCode(TagSiwake obj)
        {
            return obj.GetHashCode();
        }
    }
}
