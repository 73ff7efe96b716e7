' Encrypts an existing PDF with a new random password and saves the protected copy in the temp
' folder. SecurePDF gets a 16-character password from GenerateRandomPassword, sets it as both
' owner and user password under 128-bit AES, and returns it through docpass along with the saved
' path.
Imports System.Text

Imports System.IO
Imports System.Security.Cryptography
Imports Syncfusion.Pdf
Imports Syncfusion.Pdf.Graphics
Imports Syncfusion.Pdf.Security


' The Loaded Document
Imports Syncfusion.Pdf.Parsing

Public Class myPDF
    Public Shared Function SecurePDF(ByVal oldfilename As String, ByVal docname As String, ByRef docpass As String) As String
        'Load an existing PDF document
        Dim rng As New RNGCryptoServiceProvider
        Dim loadedDocument As New PdfLoadedDocument(oldfilename)
        Dim docpassword As String = GenerateRandomPassword(rng, 16)
        'Configuring the encryption options
        loadedDocument.Security.KeySize = PdfEncryptionKeySize.Key128Bit
        loadedDocument.Security.Algorithm = PdfEncryptionAlgorithm.AES
        loadedDocument.Security.OwnerPassword = docpassword
        loadedDocument.Security.UserPassword = docpassword
        'Setting the permission 
        loadedDocument.Security.Permissions = PdfPermissionsFlags.EditAnnotations
        ' The password exists only in memory, so the caller must keep docpass to open the saved
        ' file.
        docpass = docpassword
        'Save the PDF document
        Dim NewFileName As String = Path.Combine(Path.GetTempPath(), docname)
        loadedDocument.Save(NewFileName)
        loadedDocument.Close()
        Return NewFileName
    End Function

    Private Shared Function GenerateRandomPassword(ByVal rng As RNGCryptoServiceProvider, ByVal length As Integer) As String
        Const chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghijkmnpqrstuvwxyz23456789"
        ' The set has 56 characters, so 256 Mod 56 is 32 and limit is 224; 224 is 4 × 56, so each
        ' character is equally likely.
        Dim limit As Integer = 256 - (256 Mod chars.Length)
        Dim result As New StringBuilder(length)
        Dim buffer(0) As Byte
        While result.Length < length
            rng.GetBytes(buffer)
            ' Bytes from 224 to 255 are discarded and the loop draws again, which avoids bias
            ' toward the first 32 characters.
            If buffer(0) < limit Then
                result.Append(chars(buffer(0) Mod chars.Length))
            End If
        End While
        Return result.ToString()
    End Function
    
End Class
