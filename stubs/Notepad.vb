' Stand-in for Windows Notepad, which this machine lacks. FileAnalyzr opens its log with
' Process.Start("Notepad.Exe", path); this prints the text file it is asked to open to standard output.
Module Notepad
    Function Main(ByVal args As String()) As Integer
        Dim name As String = String.Join(" ", args)
        Dim path As String = name
        ' Mono's shell-style parse of the arguments drops the backslash of "\AnalyzrLog.txt", so where
        ' the name is no file, put the folder separator back between an existing folder and a file in it.
        For i As Integer = name.Length - 1 To 1 Step -1
            If IO.File.Exists(path) Then Exit For
            path = IO.Path.Combine(name.Substring(0, i), name.Substring(i))
        Next
        If Not IO.File.Exists(path) Then
            Console.Error.WriteLine("Notepad.Exe: there is no file " & name)
            Return 1
        End If
        Console.Write(IO.File.ReadAllText(path))
        Return 0
    End Function
End Module
