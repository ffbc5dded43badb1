// Stand-in for the RijndaelEnhanced class that 005 ZalveVan's modCryptString uses: encrypts text
// with Rijndael (AES, 256-bit key, CBC) to base64 and back. The key is derived from the pass phrase
// with PBKDF2 (the init vector as salt); the init vector's 16 characters are the IV.
using System;
using System.Security.Cryptography;
using System.Text;

public class RijndaelEnhanced
{
    private readonly byte[] key;
    private readonly byte[] initVector;

    public RijndaelEnhanced(string passPhrase, string initVector)
    {
        this.initVector = Encoding.UTF8.GetBytes(initVector);
        using (Rfc2898DeriveBytes derive = new Rfc2898DeriveBytes(passPhrase, this.initVector, 1000))
            key = derive.GetBytes(32);
    }

    public string Encrypt(string plainText)
    {
        byte[] data = Encoding.UTF8.GetBytes(plainText);
        using (Rijndael rijndael = Rijndael.Create())
        using (ICryptoTransform encryptor = rijndael.CreateEncryptor(key, initVector))
            return Convert.ToBase64String(encryptor.TransformFinalBlock(data, 0, data.Length));
    }

    public string Decrypt(string cipherText)
    {
        byte[] data = Convert.FromBase64String(cipherText);
        using (Rijndael rijndael = Rijndael.Create())
        using (ICryptoTransform decryptor = rijndael.CreateDecryptor(key, initVector))
            return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(data, 0, data.Length));
    }
}
