' Form10 as the program creates it, shown, on a temporary SQLite file made from LibroFinal.sql.
Public Class Form10Tests
    Implements IDisposable

    ReadOnly archivo As String = IO.Path.GetTempFileName()
    ReadOnly f As Libro_Final.Form10

    Public Sub New()
        Libro_Final.Module1.cadena_conexion = "Data Source=" & archivo & ";Version=3;"
        Using con As New SQLiteConnection(Libro_Final.Module1.cadena_conexion)
            con.Open()
            Dim cmd = con.CreateCommand()
            cmd.CommandText = IO.File.ReadAllText("LibroFinal.sql") &
                "INSERT INTO Item VALUES (1, 1, 'Uno', 1, 'Ficha uno', 'Ejemplo uno'), (2, 1, 'Dos', 2, 'Ficha dos', 'Ejemplo dos')," &
                " (3, 1, 'Tres', 4, 'Ficha tres', 'Ejemplo tres'), (4, 1, 'Cuatro', 7, 'Ficha cuatro', 'Ejemplo cuatro');"
            cmd.ExecuteNonQuery()
        End Using
        f = Libro_Final.My.Forms.Form10
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        IO.File.Delete(archivo)
    End Sub

    Function Caja(nombre As String) As Control
        Return f.Controls.Find(nombre, True)(0)
    End Function

    Sub Cargar(idItem As String)
        f.TextBox11.Text = idItem
        f.Button4.PerformClick()
    End Sub

    <Fact>
    Sub StartsOnFirstItemWithSecondSetShown()
        Assert.Equal("1", f.TextBox11.Text)
        Assert.Equal("1", f.TextBox12.Text)
        Assert.True(f.GroupBox9.Visible AndAlso f.GroupBox10.Visible)
    End Sub
End Class
