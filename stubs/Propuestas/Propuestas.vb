' Stand-in for the program that the updater keeps current (ejecutable in configP.txt). Opened by
' Ejecutar, it only leaves a trace that it was opened: a line in Propuestas.log in its working folder.
Module Propuestas
    Sub Main()
        IO.File.AppendAllText("Propuestas.log", "Propuestas abierto " & Now.ToString("yyyy-MM-dd HH:mm:ss") & Environment.NewLine)
    End Sub
End Module
