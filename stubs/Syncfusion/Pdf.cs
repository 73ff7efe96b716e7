// Stand-in for Syncfusion PDF (Syncfusion.Pdf, paid licence): a loaded PDF document that can be
// opened with a password, counted, encrypted with passwords and permissions, and saved; over PDFsharp.
using System;
using System.IO;
using PdfSharp.Pdf;
using PdfSharp.Pdf.IO;

namespace Syncfusion.Pdf.Security
{
    public enum PdfEncryptionKeySize { Key128Bit }

    public enum PdfEncryptionAlgorithm { AES }

    /// <summary>What a reader of the encrypted document may do besides viewing it.</summary>
    [Flags]
    public enum PdfPermissionsFlags { EditAnnotations = 1 }

    /// <summary>The encryption a document gets when it is saved; without a password it is saved as it is.</summary>
    public class PdfSecurity
    {
        public PdfEncryptionKeySize KeySize { get; set; }
        public PdfEncryptionAlgorithm Algorithm { get; set; }
        public string OwnerPassword { get; set; } = "";
        public string UserPassword { get; set; } = "";
        public PdfPermissionsFlags Permissions { get; set; }
    }
}

namespace Syncfusion.Pdf.Parsing
{
    using Syncfusion.Pdf.Security;

    public class PdfLoadedPageCollection
    {
        internal PdfLoadedPageCollection(int count) { Count = count; }
        public int Count { get; }
    }

    /// <summary>
    /// A PDF read from a stream or a file. One that the password given (or none) does not open has
    /// no pages.
    /// </summary>
    public class PdfLoadedDocument
    {
        private PdfDocument doc;
        /// <summary>The document's bytes and the password it was opened with, for the viewer.</summary>
        internal byte[] Bytes;
        internal string Password;

        public PdfLoadedDocument(Stream stream) : this(stream, "") { }

        public PdfLoadedDocument(string path) : this(File.ReadAllBytes(path), "") { }

        public PdfLoadedDocument(Stream stream, string password) : this(ReadAll(stream), password) { }

        private PdfLoadedDocument(byte[] bytes, string password)
        {
            Bytes = bytes;
            Password = password ?? "";
            try
            {
                doc = PdfReader.Open(new MemoryStream(bytes), Password, PdfDocumentOpenMode.Modify);
            }
            catch (PdfReaderException)
            {
                doc = null;
            }
            Pages = new PdfLoadedPageCollection(doc == null ? 0 : doc.PageCount);
        }

        private static byte[] ReadAll(Stream stream)
        {
            var ms = new MemoryStream();
            stream.CopyTo(ms);
            return ms.ToArray();
        }

        public PdfLoadedPageCollection Pages { get; }

        public PdfSecurity Security { get; } = new PdfSecurity();

        /// <summary>Writes the document to path, encrypted (128-bit AES) when Security has a password.</summary>
        public void Save(string path)
        {
            if (Security.UserPassword != "" || Security.OwnerPassword != "")
            {
                var s = doc.SecuritySettings;
                s.UserPassword = Security.UserPassword;
                s.OwnerPassword = Security.OwnerPassword;
                doc.SecurityHandler.SetEncryptionToV4UsingAES(true);
                bool annotate = Security.Permissions.HasFlag(PdfPermissionsFlags.EditAnnotations);
                s.PermitAnnotations = annotate;
                s.PermitFormsFill = annotate;
                s.PermitPrint = s.PermitFullQualityPrint = false;
                s.PermitModifyDocument = s.PermitAssembleDocument = s.PermitExtractContent = false;
            }
            doc.Save(path);
        }

        public void Close()
        {
            doc?.Close();
            doc = null;
        }
    }
}
