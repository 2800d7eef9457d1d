Module Module1
    ' Points the program at its SQLite file, relative to the working folder.
    Public cadena_conexion As String = "Data Source=LibroFinal.db;Version=3;"

    Sub Main()
        Application.Run(My.Forms.Form10)
    End Sub
End Module
