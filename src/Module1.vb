Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Text


Module Module1
    Public DemoMode As Boolean

    Public Function CheckKey(id As String, sn As String) As Boolean
        ' Empty or whitespace-only email or serial is rejected before any hashing.
        If Trim(id) = "" Or Trim(sn) = "" Then Return False
        'generate serial number

        Using md5 As MD5 = MD5.Create()
            ' Email is lowercased and trimmed, so case and surrounding spaces never change the
            ' expected serial.
            Dim hash1 As String = GetMd5Hash(md5, Trim(id.ToLower) & "LICENSE_SALT_1").ToUpper.Substring(0, 4)
            ' Groups alternate between the first four and last four (offsets 28 to 31) of the 32
            ' hex digits.
            Dim hash2 As String = GetMd5Hash(md5, Trim(id.ToLower) & "LICENSE_SALT_2").ToUpper.Substring(28, 4)
            Dim hash3 As String = GetMd5Hash(md5, Trim(id.ToLower) & "LICENSE_SALT_3").ToUpper.Substring(0, 4)
            Dim hash4 As String = GetMd5Hash(md5, Trim(id.ToLower) & "LICENSE_SALT_4").ToUpper.Substring(28, 4)
            ' Result has four four-digit uppercase hex groups joined by hyphens, 19 characters in
            ' all.
            Dim serial As String = hash1 & "-" & hash2 & "-" & hash3 & "-" & hash4

            ' Entered serial is uppercased and trimmed, but the hyphens must be typed.
            If Trim(sn.ToUpper) = serial Then Return True Else Return False
        End Using

    End Function

    Function GetMd5Hash(md5Hash As MD5, input As String) As String
        ' Convert the input string to a byte array and compute the hash. 
        Dim data As Byte() = md5Hash.ComputeHash(Encoding.UTF8.GetBytes(input))

        ' Create a new Stringbuilder to collect the bytes 
        ' and create a string.
        Dim sBuilder As New StringBuilder()

        ' Loop through each byte of the hashed data  
        ' and format each one as a hexadecimal string. 
        Dim i As Integer
        For i = 0 To data.Length - 1
            ' "x2" keeps leading zeros so every byte gives two digits and offset 28 stays valid.
            sBuilder.Append(data(i).ToString("x2"))
        Next i

        ' Return the hexadecimal string. 
        Return sBuilder.ToString()

    End Function


End Module
