using System;

namespace QCreater
{
    [Serializable]
    public class PetternParam
    {
        /// <summary>
        /// G1 to G4 default to -1 when the tag token is absent or, for G1, is "*".
        /// </summary>
        public int G1 = -1;
        public int G2 = -1;
        public int G3 = -1;
        public int G4 = -1;
        public int minLevel;
        public int maxLevel;
        /// <summary>
        /// Stays ALL for a level entry, so the entry selects by level.
        /// </summary>
        public TypeExam typeExam;
        public int Num;
    }
}
