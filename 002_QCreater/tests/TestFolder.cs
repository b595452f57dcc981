using System.IO;
using System.Text;

/// <summary>
/// A temporary folder (path ending with a separator) holding the given Shift_JIS text files.
/// </summary>
static class TestFolder
{
    public static string Make(params string[] nameAndText)
    {
        string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) + Path.DirectorySeparatorChar;
        Directory.CreateDirectory(dir);
        for (int i = 0; i < nameAndText.Length; i += 2)
            File.WriteAllText(dir + nameAndText[i], nameAndText[i + 1], Encoding.GetEncoding("shift_jis"));
        return dir;
    }
}
