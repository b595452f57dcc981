/*
 * One pattern entry. G1 to G4 start at -1, so any position GetPattern leaves unset stays -1.
 */
using System;

namespace QCreater
{
    [Serializable]
    public class PetternParamBoki
    {
        public string ACName;
        public int G1 = -1;
        public int G2 = -1;
        public int G3 = -1;
        public int G4 = -1;
        public int minLevel;
        public int maxLevel;
        public TypeExamBOKI typeExam;
        public int Num;
    }
}
