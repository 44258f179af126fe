'Stand-in for Scripting.FileSystemObject, the COM server of Windows' scripting runtime, which
'this machine lacks. CreateObject("Scripting.FileSystemObject") finds it by its ProgId. Only
'what Form1 calls: CreateTextFile, whose text stream is a StreamWriter (WriteLine, Close).
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")> _
Public Class FileSystemObject

    'Overwrite True replaces an existing file; False fails on one. Written as the ANSI code
    'page (Windows-1252) with CRLF line ends, as the scripting runtime does.
    Public Function CreateTextFile(ByVal FileName As String, ByVal Overwrite As Boolean) As System.IO.StreamWriter
        Dim modo As System.IO.FileMode = If(Overwrite, System.IO.FileMode.Create, System.IO.FileMode.CreateNew)
        CreateTextFile = New System.IO.StreamWriter(New System.IO.FileStream(FileName, modo), System.Text.Encoding.GetEncoding(1252))
        CreateTextFile.NewLine = vbCrLf
    End Function
End Class
