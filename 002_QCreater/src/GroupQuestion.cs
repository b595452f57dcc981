using System;
using System.Collections.Generic;

namespace QCreater
{
    /// <summary>
    /// An afternoon question: a shared body and explanation, its images, and the sub-questions
    /// (Problem) that Maneged.ConvertQuestionPM reads after each !INFORMATION_n header.
    /// </summary>
    [Serializable]
    public class GroupQuestion
    {
        public INFO Info;
        public string Body;
        public string BodyComment;
        public List<Image> Images;
        public Question[] Problem;
    }

    /// <summary>
    /// A picked afternoon question with its sub-questions' shuffled choices.
    /// </summary>
    public class GroupPlayQuestion
    {
        public int Num;
        public INFO Info;
        public string Body;
        public string BodyComment;
        public List<Image> Images;
        public PlayQuestion[] Problem;

        /// <summary>
        /// True when every scored sub-question is mark type. Sub-questions with BaseLevel 0 carry
        /// no answers and get no answer rows, so they do not decide the layout.
        /// </summary>
        public bool IsMarkType
        {
            get
            {
                foreach (PlayQuestion p in Problem)
                {
                    if (p.Quest.Info.BaseLevel > 0 && !p.Quest.IsMarkType)
                        return false;
                }
                return true;
            }
        }
    }
}
