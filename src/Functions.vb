' Provides shared helpers that hash file contents with MD5 and text with SHA-1 or SHA-256, each
' returned as hex text, report file sizes in bytes, kilobytes or megabytes, and extract icons from
' files through shell32. The functions keep no shared state and need no call order; only
' MD5CalcFile uses ByteArrayToString, while the SHA helpers build their own hex strings.
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.Drawing

Module Functions
    Function MD5CalcFile(ByVal filepath As String) As String
        ' The stream is opened read-only and both Using blocks dispose it even if hashing throws;
        ' a missing file throws here.
        Using reader As New System.IO.FileStream(filepath, IO.FileMode.Open, IO.FileAccess.Read)
            Using md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
                Dim hash() As Byte = md5.ComputeHash(reader)
                Return ByteArrayToString(hash)
            End Using
        End Using
    End Function

    Public Function ByteArrayToString(ByVal arrInput() As Byte) As String
        ' Two characters per byte, so the 16-byte MD5 hash gives 32 characters.
        Dim sb As New System.Text.StringBuilder(arrInput.Length * 2)

        For i As Integer = 0 To arrInput.Length - 1
            ' "X2" pads to two digits, so byte 10 becomes "0A" and then "0a" after ToLower.
            sb.Append(arrInput(i).ToString("X2"))
        Next

        ' Lower case, like getSHA1Hash but unlike getSHA256Hash.
        Return sb.ToString().ToLower
    End Function
    Public Function GetSize(ByVal filename As String) As Double
        ' Length is in bytes; FileInfo throws when the file does not exist.
        Dim oInfo As New System.IO.FileInfo(filename)
        Return oInfo.Length
    End Function
    Public Function GetSizeKB(ByVal filename As String) As Double
        Dim oInfo As New System.IO.FileInfo(filename)
        ' The result is divided, not rounded, so 1536 bytes gives 1.5.
        Return oInfo.Length / 1024
    End Function
    Public Function GetSizeMB(ByVal filename As String) As Double
        Dim oInfo As New System.IO.FileInfo(filename)
        ' For example, 3,145,728 bytes gives 3.
        Return oInfo.Length / 1024 / 1024
    End Function
    Public Function getSHA1Hash(ByVal strToHash As String) As String


        'declarations
        Dim sha1Obj As New System.Security.Cryptography.SHA1CryptoServiceProvider
        Dim bytesToHash() As Byte

        ' UTF-8 keeps each character distinct and gives ASCII text its ASCII bytes.
        bytesToHash = System.Text.Encoding.UTF8.GetBytes(strToHash)
        bytesToHash = sha1Obj.ComputeHash(bytesToHash)

        Dim x As String = ""
        Dim b As Byte
        For Each b In bytesToHash
            ' Lowercase "x2" turns the 20-byte hash into 40 characters.
            x += b.ToString("x2")
        Next
        Return x
    End Function
    Public Function getSHA256Hash(ByVal Txt As String) As String
        Dim managed As SHA256Managed = New SHA256Managed
        Dim UTF8 As UTF8Encoding = New UTF8Encoding
        ' Same UTF-8 conversion as getSHA1Hash.
        Dim Hash() As Byte = managed.ComputeHash(UTF8.GetBytes(Txt))
        Dim stringBuilder As StringBuilder = New StringBuilder(Hash.Length * 2)
        For i As Integer = 0 To Hash.Length - 1
            ' Hex drops the leading zero, so prefixing "0" and keeping the right two characters
            ' turns 10 ("A") into "0A", while 255 stays "FF".
            stringBuilder.Append(Right(("0" & Hex(Hash(i))), 2))
        Next
        Return stringBuilder.ToString
    End Function
    Public Function ReturnIcon(ByVal Path As String, ByVal Index As Integer, Optional ByVal small As Boolean = False) As Icon

        'Workaround for icon
        Dim icon_large As IntPtr
        Dim icon_small As IntPtr

        'Get icon
        ExtractIconEx(Path, Index, icon_large, icon_small, 1)

        'If no icon at the given index, try index 0
        If icon_large = IntPtr.Zero Then
            ' If index 0 also yields no handle, the function returns Nothing.
            ExtractIconEx(Path, 0, icon_large, icon_small, 1)
        End If

        'If icon found return icon
        If icon_large <> IntPtr.Zero Then
            ' The copy owns its own handle, so both extracted handles are destroyed.
            If small = False Then
                ReturnIcon = Icon.FromHandle(icon_large).Clone
            Else
                ReturnIcon = Icon.FromHandle(icon_small).Clone
            End If
            DestroyIcon(icon_large)
            DestroyIcon(icon_small)
        Else
            'If no icon found, return no icon == null sort of
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' The ANSI alias means the path is passed as an ANSI string.
    ''' </summary>
    Public Declare Function ExtractIconEx Lib "shell32.dll" _
   Alias "ExtractIconExA" (ByVal lpszFile As String, _
   ByVal nIconIndex As Integer, ByRef phiconLarge As IntPtr, _
   ByRef phiconSmall As IntPtr, ByVal nIcons As Integer) As Integer
    Public Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean
End Module
