/*
 * Round-trips a TagReplace array through EncryptFile and DecryptFile. It also checks that a wrong
 * key or a missing path makes DecryptFile return null instead of throwing.
 */
using System.IO;
using QCreater;
using Xunit;

public class EncryptTests
{
    [Fact]
    public void EncryptFileThenDecryptFileGivesBackTheData()
    {
        string path = Path.GetTempFileName();
        Encrypt.EncryptFile(new[] { new TagReplace() { before = "[会社]", after = "Ａ社" } }, path, "key1");

        var back = (TagReplace[])Encrypt.DecryptFile(path, "key1");

        Assert.Equal("[会社]", back[0].before);
        Assert.Equal("Ａ社", back[0].after);
    }

    [Fact]
    public void DecryptFileAnswersNullForAnotherKeyOrAMissingFile()
    {
        string path = Path.GetTempFileName();
        Encrypt.EncryptFile(new[] { "data" }, path, "key1");

        // key2 derives a different AES key and IV, so the read fails inside DecryptFile's try and
        // comes back as null.
        Assert.Null(Encrypt.DecryptFile(path, "key2"));
        Assert.Null(Encrypt.DecryptFile(path + ".missing", "key1"));
    }
}
