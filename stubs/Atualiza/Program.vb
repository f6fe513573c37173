' Stand-in for the vendor's updater (C:\Evrevo\atualiza.exe), written for this project.
' Downloads and installs nothing: it appends one line, the time and its arguments, to
' /var/tmp/evrevo/atualiza.log and ends.

Module Program
    Sub Main(args As String())
        IO.Directory.CreateDirectory("/var/tmp/evrevo")
        IO.File.AppendAllText("/var/tmp/evrevo/atualiza.log",
            DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & String.Join(" ", args) & vbLf)
    End Sub
End Module
