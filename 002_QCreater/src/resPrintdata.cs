namespace QCreater
{
    /// <summary>
    /// A printed sheet: the HTML page (Question) and the answer CSV (Answer).
    /// </summary>
    public class resPrintdata
    {
        public string Question;
        public string Answer;
    }
}
