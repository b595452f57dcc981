/*
 * A plain holder, not serializable, that pairs a Question with per-play selection, correctness and
 * timing fields.
 */
using System;

namespace QCreater
{
    public class PlayQuestion
    {
        public int Num;
        public Question Quest;
        public int[] Selected = null;
        public int[] Correct = null;
        public int PlayerSelected;
        public bool Good;
        public int Time;
        public DateTime dt;
    }
}
