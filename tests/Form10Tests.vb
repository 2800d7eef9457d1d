' Form10 as the program creates it, shown, on a temporary SQLite file made from LibroFinal.sql.
Public Class Form10Tests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file, so each test instance starts with its own blank
    ''' database that the constructor fills.
    ''' </summary>
    ReadOnly archivo As String = IO.Path.GetTempFileName()
    ReadOnly f As Libro_Final.Form10

    Public Sub New()
        ' The shared connection string must be redirected before the form is created, so that
        ' Form10 reads the temporary file and not LibroFinal.db.
        Libro_Final.Module1.cadena_conexion = "Data Source=" & archivo & ";Version=3;"
        Using con As New SQLiteConnection(Libro_Final.Module1.cadena_conexion)
            con.Open()
            Dim cmd = con.CreateCommand()
            ' The schema script is followed by four items with ids 1 to 4; their fourth values of
            ' 1, 2, 4 and 7 give the later tests items of different kinds.
            cmd.CommandText = IO.File.ReadAllText("LibroFinal.sql") &
                "INSERT INTO Item VALUES (1, 1, 'Uno', 1, 'Ficha uno', 'Ejemplo uno'), (2, 1, 'Dos', 2, 'Ficha dos', 'Ejemplo dos')," &
                " (3, 1, 'Tres', 4, 'Ficha tres', 'Ejemplo tres'), (4, 1, 'Cuatro', 7, 'Ficha cuatro', 'Ejemplo cuatro');"
            cmd.ExecuteNonQuery()
        End Using
        ' This is the default instance that Module1.Main runs; once a test closes and disposes it,
        ' My.Forms hands out a fresh one.
        f = Libro_Final.My.Forms.Form10
        ' Showing the form raises Load, which is what leaves item 1 on screen for the first test.
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, so the next test gets a new form and a new file.
        f.Close()
        IO.File.Delete(archivo)
    End Sub

    Function Caja(nombre As String) As Control
        ' Searching with True descends into group boxes; indexing 0 throws if no control has that
        ' name.
        Return f.Controls.Find(nombre, True)(0)
    End Function

    Sub Cargar(idItem As String)
        f.TextBox11.Text = idItem
        ' Button4 is the load button: it reads the id from TextBox11.
        f.Button4.PerformClick()
    End Sub

    ' Runs accion, closing each message box it shows, and returns their texts.
    Function Avisos(accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        ' The timer ticks on the UI thread, so it still fires while a modal message box blocks the
        ' call below.
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   ' Every open form other than f counts as a message box; ToArray
                                   ' takes a snapshot because closing one changes OpenForms during
                                   ' the loop.
                                   For Each aviso In Application.OpenForms.Cast(Of Form).Where(Function(v) v IsNot f).ToArray()
                                       textos.Add(aviso.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(aviso))
                                       aviso.Close()
                                   Next
                               End Sub
        reloj.Start()
        ' The action blocks in each box until a tick closes it, so the texts are collected in the
        ' order they appeared.
        accion()
        ' Stopping the timer here keeps it from closing forms opened by later code.
        reloj.Dispose()
        Return textos
    End Function

    <Fact>
    Sub StartsOnFirstItemWithSecondSetShown()
        Assert.Equal("1", f.TextBox11.Text)
        Assert.Equal("1", f.TextBox12.Text)
        Assert.True(f.GroupBox9.Visible AndAlso f.GroupBox10.Visible)
    End Sub

    <Fact>
    Sub CargarNombresShowsTheItemName()
        f.TextBox11.Text = "3"
        ' Called directly, without Button4, to check the name lookup on its own.
        f.CargarNombres()
        Assert.Equal("Tres", f.Label1.Text)
    End Sub

    <Fact>
    Sub CargarLoadsTheTypedItem()
        Cargar("2")
        Assert.Equal("Dos", f.Label1.Text)
        Assert.Equal("Ficha dos", f.DataGridView1.Rows(0).Cells(0).Value)
        Assert.Equal("1", f.TextBox2.Text)
    End Sub

    <Fact>
    Sub ArrowsStepThroughItems()
        Cargar("2")
        ' Button7 steps forward and Button6 steps back one id.
        f.Button7.PerformClick()
        Assert.Equal("Tres", f.Label1.Text)
        f.Button6.PerformClick()
        f.Button6.PerformClick()
        Assert.Equal("1", f.TextBox11.Text)
        Assert.Equal("Uno", f.Label1.Text)
    End Sub

    <Fact>
    Sub OcultarTogglesSecondSet()
        f.Button1.PerformClick()
        Assert.False(f.GroupBox9.Visible OrElse f.GroupBox10.Visible)
        f.Button1.PerformClick()
        Assert.True(f.GroupBox9.Visible AndAlso f.GroupBox10.Visible)
    End Sub

    <Fact>
    Sub LimpiarResetsToTheTypeDefaults()
        Cargar("1")
        f.TextBox1.Text = "5"
        f.Button3.PerformClick()
        Assert.Equal("0", f.TextBox1.Text)
    End Sub

    <Fact>
    Sub MinimizarAndCerrar()
        f.Minimizar.PerformClick()
        ' Pumps messages for about one second, 25 rounds of 40 ms.
        For espera = 1 To 25 ' the window manager minimizes in its own time
            Application.DoEvents()
            Threading.Thread.Sleep(40)
        Next
        Assert.Equal(FormWindowState.Minimized, f.WindowState)
        f.Cerrar.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Sub NumberInputsRefuseOtherKeys()
        Dim caja27 = Caja("TextBox27")
        ' OnKeyPress is protected, so reflection is used to raise KeyPress as if the key were
        ' typed.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' Digit, culture decimal separator, backspace (ChrW(8)), letter and minus: only the letter
        ' and the minus must be refused.
        For Each tecla In "7" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & ChrW(8) & "a-"
            Dim e As New KeyPressEventArgs(tecla)
            onKeyPress.Invoke(caja27, {e})
            Assert.Equal(Char.IsLetter(tecla) OrElse tecla = "-"c, e.Handled)
        Next
    End Sub

    <Fact>
    Sub PostShowsTwoDecimalsAndRefusesText()
        f.calculo1 = "12.5" : f.calculo2 = 1 : f.calculo3 = 1 : f.calculo4 = 1 : f.calculo5 = 1 : f.calculo6 = 1
        f.post()
        Assert.Equal("12.50", f.TextBox13.Text)
        f.calculo1 = "doce"
        ' A string that cannot be read as a number ends in an InvalidCastException.
        Assert.Throws(Of InvalidCastException)(Sub() f.post())
    End Sub

    <Fact>
    Sub FichaAndEjemploFillTheGrids()
        f.TextBox11.Text = "4"
        f.CargarFichaItem()
        f.CargarEjemploItem()
        Assert.Equal("Ficha cuatro", f.DataGridView1.Rows(0).Cells(0).Value)
        Assert.Equal("Ejemplo cuatro", f.DataGridView4.Rows(0).Cells(0).Value)
    End Sub

    <Fact>
    Sub DiscriminarFollowsTipoCalculo()
        Cargar("1")
        Assert.False(f.Label15.Visible)
        Cargar("2")
        Assert.True(f.Label15.Visible)
        Cargar("3")
        ' Item 3 hides both TextBox2 and Label66.
        Assert.False(f.TextBox2.Visible OrElse f.Label66.Visible)
    End Sub

    <Fact>
    Sub ArrowsHideAtTheEndsOfTheStage()
        Cargar("4")
        ' Stepping past item 4, or before item 1, hides that arrow and keeps the id unchanged.
        f.Button7.PerformClick()
        Assert.False(f.Button7.Visible)
        Assert.Equal("4", f.TextBox11.Text)
        Cargar("1")
        f.Button6.PerformClick()
        Assert.False(f.Button6.Visible)
        Assert.Equal("1", f.TextBox11.Text)
    End Sub

    <Fact>
    Sub ResetType7LeavesTextBox36()
        ' This is set before loading, to show that loading item 4 resets TextBox35 but not
        ' TextBox36.
        Caja("TextBox36").Text = "9"
        Cargar("4")
        Assert.Equal("1", Caja("TextBox35").Text)
        Assert.Equal("9", Caja("TextBox36").Text)
    End Sub

    <Fact>
    Sub UnknownItemLeavesTheGridsEmpty()
        Cargar("1")
        ' Id 99 is not in Item, so the grids end up bound to empty tables instead of keeping item
        ' 1's rows.
        Cargar("99")
        Assert.Equal(0, CType(f.DataGridView1.DataSource, DataTable).Rows.Count)
        Assert.Equal(0, CType(f.DataGridView4.DataSource, DataTable).Rows.Count)
    End Sub

    <Fact>
    Sub BrokenDatabaseShowsItsErrorAndEmptiesTheGrids()
        Cargar("1")
        ' Overwriting the file makes the next open fail; four error boxes are expected, and both
        ' grids are left unbound.
        IO.File.WriteAllText(archivo, "Esto no es una base de datos SQLite.")
        Dim textos = Avisos(Sub() f.Button4.PerformClick())
        Assert.Equal(4, textos.Count)
        Assert.All(textos, Sub(t) Assert.Contains("not a database", t))
        Assert.Null(f.DataGridView1.DataSource)
        Assert.Null(f.DataGridView4.DataSource)
    End Sub
End Class
