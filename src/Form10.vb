' Looks up the items of a stage in a SQLite table Item and shows each one: a name, a Ficha grid
' and an Ejemplo grid, keyed by the item id in TextBox11 and the stage id in TextBox12. Button4
' first reads the lowest and highest item id of the stage into min and max, then runs the load
' chain. Button6 and Button7 step the item id down or up within those bounds and run the same
' chain. CargarNombres must come first in that chain because it sets TipoCalculo, which
' discriminar then uses to show or hide input controls and reset uses to refill them with default
' values. Each query method opens its own connection in the shared objCon1 field and closes it
' before returning.
Imports System.Data.SQLite

Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' Holds 0 while GroupBox9 and GroupBox10 are visible and 1 while they are hidden; only
    ''' ocultaritem changes it.
    ''' </summary>
    Dim ocultar As Integer = 0
    ''' <summary>
    ''' Each query method overwrites the connection, command, adapter and DataSet fields, so they
    ''' hold only the objects of the latest query.
    ''' </summary>
    Dim objCon1 As SQLiteConnection
    Dim objCommand As SQLiteCommand
    Dim adapter As SQLiteDataAdapter
    Dim data As DataSet
    ''' <summary>
    ''' min and max bound the stepping in retroceder and avanzar and are set by Button4; both stay 0
    ''' until it succeeds. TipoCalculo comes from the current item's row and picks the branch in
    ''' discriminar and reset.
    ''' </summary>
    Dim min, max, TipoCalculo As Integer
    Public calculo1, calculo2, calculo3, calculo4, calculo5, calculo6 As Object

    Public Event KeyPress As System.Windows.Forms.KeyPressEventHandler
    Public Event QueryPageSettings As System.Drawing.Printing.QueryPageSettingsEventHandler

    ''' <summary>
    ''' Flips both group boxes between shown and hidden on each call, keeping ocultar in step with
    ''' their state.
    ''' </summary>
    Public Sub ocultaritem()
        If ocultar = 0 Then
            GroupBox10.Hide()
            GroupBox9.Hide()
            ocultar = 1
        ElseIf ocultar = 1 Then
            GroupBox10.Show()
            GroupBox9.Show()
            ocultar = 0
        End If

    End Sub

    ''' <summary>
    ''' If no row matches, Read returns False, so Label1 and TipoCalculo keep the previous item's
    ''' values. A database error shows the SQLite message. Any other exception, such as a null
    ''' TipoCalculo that can't become Integer, shows "No Existe Item".
    ''' </summary>
    Sub CargarNombres()

        ' Open is outside the Try, so a failure to connect reaches the caller instead of a message
        ' box; the other query methods use the same pattern.
        objCon1 = New SQLiteConnection(cadena_conexion)
        objCon1.Open()

        Try
            Me.objCommand = objCon1.CreateCommand

            Me.objCommand.CommandText = "Select Nombre, TipoCalculo FROM Item where idItem = @idItem and idEtapa = @idEtapa;"
            Me.objCommand.Parameters.AddWithValue("@idItem", TextBox11.Text)
            Me.objCommand.Parameters.AddWithValue("@idEtapa", TextBox12.Text)

            Dim lector As SQLiteDataReader = objCommand.ExecuteReader()
            If lector.Read() Then
                Label1.Text = lector("Nombre")
                TipoCalculo = lector("TipoCalculo")
            End If
            lector.Close()
        Catch ex As SQLiteException
            MsgBox(ex.Message)
        Catch ex As Exception
            MsgBox("No Existe Item")
        End Try
        objCon1.Close()
    End Sub

    Sub CargarFichaItem()

        objCon1 = New SQLiteConnection(cadena_conexion)
        objCon1.Open()

        Try
            Me.objCommand = objCon1.CreateCommand

            ' Both ids are passed as text from TextBox11 and TextBox12. A query that matches no
            ' row fills an empty grid without an error, so the message only appears when the query
            ' or fill fails: it then shows that error and empties the grid.
            Me.objCommand.CommandText = "Select Ficha FROM Item where idItem = @idItem and idEtapa = @idEtapa;"
            Me.objCommand.Parameters.AddWithValue("@idItem", TextBox11.Text)
            Me.objCommand.Parameters.AddWithValue("@idEtapa", TextBox12.Text)


            Me.adapter = New SQLiteDataAdapter(objCommand)
            Me.data = New DataSet
            adapter.Fill(data)
            ' Binding Tables(0) replaces whatever the grid showed before; its single column is the
            ' Ficha field.
            DataGridView1.DataSource = data.Tables(0)
        Catch ex As Exception
            DataGridView1.DataSource = Nothing
            MsgBox(ex.Message)
        End Try
        objCon1.Close()
    End Sub

    ''' <summary>
    ''' Uses the same pattern as CargarFichaItem, but reads the Ejemplo column into DataGridView4
    ''' and empties that grid when the query fails.
    ''' </summary>
    Sub CargarEjemploItem()

        objCon1 = New SQLiteConnection(cadena_conexion)
        objCon1.Open()

        Try
            Me.objCommand = objCon1.CreateCommand

            Me.objCommand.CommandText = "Select Ejemplo FROM Item where idItem = @idItem and idEtapa = @idEtapa;"
            Me.objCommand.Parameters.AddWithValue("@idItem", TextBox11.Text)
            Me.objCommand.Parameters.AddWithValue("@idEtapa", TextBox12.Text)


            Me.adapter = New SQLiteDataAdapter(objCommand)
            Me.data = New DataSet
            adapter.Fill(data)
            DataGridView4.DataSource = data.Tables(0)
        Catch ex As Exception
            DataGridView4.DataSource = Nothing
            MsgBox(ex.Message)
        End Try
        objCon1.Close()
    End Sub

    ''' <summary>
    ''' The item id text is compared numerically with min. For example, with min = 3 and TextBox11 =
    ''' "5", the id becomes "4" and the item reloads. When the id already equals min, the method
    ''' only hides Button6, so the button disappears on the click after the lowest id is reached,
    ''' not on the step that reaches it.
    ''' </summary>
    Sub retroceder()
        My.Forms.Form1.Close()
        If TextBox11.Text = min Then
            Button6.Hide()
            TextBox11.Text = min
        ElseIf Not TextBox11.Text = min Then
            TextBox11.Text = TextBox11.Text - 1
            Button6.Show()
            Button7.Show()
            Call CargarNombres()
            Call CargarFichaItem()
            Call CargarEjemploItem()
            Call CargarNombres()
            Call discriminar()
            Call reset()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors retroceder against max. For example, with max = 7 and TextBox11 = "6", the id
    ''' becomes "7" and the item reloads; a later click at 7 hides Button7.
    ''' </summary>
    Sub avanzar()
        My.Forms.Form1.Close()
        If TextBox11.Text = max Then
            Button7.Hide()
            TextBox11.Text = max
        ElseIf Not TextBox11.Text = max Then
            TextBox11.Text = TextBox11.Text + 1
            Button7.Show()
            Button6.Show()
            Call CargarNombres()
            Call CargarFichaItem()
            Call CargarEjemploItem()
            Call CargarNombres()
            Call discriminar()
            Call reset()
        End If
    End Sub

    ''' <summary>
    ''' Types 1 and 3 hide Label15 through Label24 but show the six input boxes and Label66 through
    ''' Label71. Type 2 shows all of them, and type 4 hides all of them. Any other TipoCalculo
    ''' leaves the visibility from the previous item.
    ''' </summary>
    Sub discriminar()

        If TipoCalculo = 1 Then
            Label15.Hide()
            Label18.Hide()
            Label22.Hide()
            Label21.Hide()
            Label23.Hide()
            Label24.Hide()
            TextBox2.Show()
            TextBox3.Show()
            TextBox5.Show()
            TextBox7.Show()
            TextBox9.Show()
            TextBox20.Show()

            Label70.Show()
            Label69.Show()
            Label71.Show()
            Label68.Show()
            Label70.Show()
            Label67.Show()
            Label66.Show()

        ElseIf TipoCalculo = 2 Then
            Label15.Show()
            Label18.Show()
            Label22.Show()
            Label21.Show()
            Label23.Show()
            Label24.Show()
            TextBox2.Show()
            TextBox3.Show()
            TextBox5.Show()
            TextBox7.Show()
            TextBox9.Show()
            TextBox20.Show()

            Label70.Show()
            Label69.Show()
            Label71.Show()
            Label68.Show()
            Label70.Show()
            Label67.Show()
            Label66.Show()

        ElseIf TipoCalculo = 3 Then
            Label15.Hide()
            Label18.Hide()
            Label22.Hide()
            Label21.Hide()
            Label23.Hide()
            Label24.Hide()
            TextBox2.Show()
            TextBox3.Show()
            TextBox5.Show()
            TextBox7.Show()
            TextBox9.Show()
            TextBox20.Show()

            Label70.Show()
            Label69.Show()
            Label71.Show()
            Label68.Show()
            Label70.Show()
            Label67.Show()
            Label66.Show()

        ElseIf TipoCalculo = 4 Then
            Label15.Hide()
            Label18.Hide()
            Label22.Hide()
            Label21.Hide()
            Label23.Hide()
            Label24.Hide()
            TextBox2.Hide()
            TextBox3.Hide()
            TextBox5.Hide()
            TextBox7.Hide()
            TextBox9.Hide()
            TextBox20.Hide()

            Label70.Hide()
            Label69.Hide()
            Label71.Hide()
            Label68.Hide()
            Label70.Hide()
            Label67.Hide()
            Label66.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Each value goes through CDbl and then the "0.00" format. For example, 3.456 gives "3.46" and
    ''' Nothing gives "0.00", while a non-numeric string throws InvalidCastException.
    ''' </summary>
    Sub post()
        TextBox13.Text = Format(CDbl(calculo1), "0.00")
        TextBox14.Text = Format(CDbl(calculo2), "0.00")
        TextBox15.Text = Format(CDbl(calculo3), "0.00")
        TextBox16.Text = Format(CDbl(calculo4), "0.00")
        TextBox17.Text = Format(CDbl(calculo5), "0.00")
        TextBox21.Text = Format(CDbl(calculo6), "0.00")
    End Sub

    ''' <summary>
    ''' For types 1 and 2, TextBox1, 4, 6, 8, 10 and 19 get 0 and TextBox2, 3, 5, 7, 9 and 20 get 1.
    ''' Type 4 zeroes only the first set, which leaves the boxes that discriminar hid unchanged.
    ''' Type 6 zeroes both sets. Types 3, 5, 7 and 8 set TextBox18 and TextBox22 to 44 instead.
    ''' Types 7 and 8 leave TextBox34, 36, 38, 39, 42 and 43 untouched. Any other value changes
    ''' nothing.
    ''' </summary>
    Sub reset()

        If TipoCalculo = 1 Then
            TextBox1.Text = 0
            TextBox2.Text = 1
            TextBox4.Text = 0
            TextBox3.Text = 1
            TextBox6.Text = 0
            TextBox5.Text = 1
            TextBox8.Text = 0
            TextBox7.Text = 1
            TextBox10.Text = 0
            TextBox9.Text = 1
            TextBox19.Text = 0
            TextBox20.Text = 1
        ElseIf TipoCalculo = 2 Then
            TextBox1.Text = 0
            TextBox2.Text = 1
            TextBox4.Text = 0
            TextBox3.Text = 1
            TextBox6.Text = 0
            TextBox5.Text = 1
            TextBox8.Text = 0
            TextBox7.Text = 1
            TextBox10.Text = 0
            TextBox9.Text = 1
            TextBox19.Text = 0
            TextBox20.Text = 1
        ElseIf TipoCalculo = 3 Then
            TextBox23.Text = 0
            TextBox25.Text = 0
            TextBox27.Text = 0
            TextBox29.Text = 0
            TextBox31.Text = 0
            TextBox18.Text = 0

            TextBox24.Text = 1
            TextBox26.Text = 1
            TextBox28.Text = 1
            TextBox30.Text = 1
            TextBox32.Text = 1
            TextBox22.Text = 1

            TextBox35.Text = 0
            TextBox37.Text = 0
            TextBox41.Text = 0
            TextBox44.Text = 0
            TextBox40.Text = 0
            TextBox33.Text = 0

            TextBox36.Text = 1
            TextBox39.Text = 1
            TextBox43.Text = 1
            TextBox42.Text = 1
            TextBox38.Text = 1
            TextBox34.Text = 1
        ElseIf TipoCalculo = 4 Then
            TextBox1.Text = 0
            TextBox4.Text = 0
            TextBox6.Text = 0
            TextBox8.Text = 0
            TextBox10.Text = 0
            TextBox19.Text = 0

        ElseIf TipoCalculo = 5 Then
            TextBox23.Text = 0
            TextBox25.Text = 0
            TextBox27.Text = 0
            TextBox29.Text = 0
            TextBox31.Text = 0
            TextBox18.Text = 0

            TextBox24.Text = 0
            TextBox26.Text = 0
            TextBox28.Text = 0
            TextBox30.Text = 0
            TextBox32.Text = 0
            TextBox22.Text = 0

            TextBox35.Text = 0
            TextBox37.Text = 0
            TextBox41.Text = 0
            TextBox44.Text = 0
            TextBox40.Text = 0
            TextBox33.Text = 0

            TextBox36.Text = 0
            TextBox39.Text = 0
            TextBox43.Text = 0
            TextBox42.Text = 0
            TextBox38.Text = 0
            TextBox34.Text = 0
        ElseIf TipoCalculo = 6 Then
            TextBox1.Text = 0
            TextBox2.Text = 0
            TextBox4.Text = 0
            TextBox3.Text = 0
            TextBox6.Text = 0
            TextBox5.Text = 0
            TextBox8.Text = 0
            TextBox7.Text = 0
            TextBox10.Text = 0
            TextBox9.Text = 0
            TextBox19.Text = 0
            TextBox20.Text = 0
        ElseIf TipoCalculo = 7 Then
            TextBox23.Text = 0
            TextBox25.Text = 0
            TextBox27.Text = 0
            TextBox29.Text = 0
            TextBox31.Text = 0
            TextBox18.Text = 0

            TextBox24.Text = 0
            TextBox26.Text = 0
            TextBox28.Text = 0
            TextBox30.Text = 0
            TextBox32.Text = 0
            TextBox22.Text = 0

            TextBox35.Text = 1
            TextBox37.Text = 1
            TextBox41.Text = 1
            TextBox44.Text = 1
            TextBox40.Text = 1
            TextBox33.Text = 1

        ElseIf TipoCalculo = 8 Then
            TextBox23.Text = 0
            TextBox25.Text = 0
            TextBox27.Text = 0
            TextBox29.Text = 0
            TextBox31.Text = 0
            TextBox18.Text = 0

            TextBox24.Text = 0
            TextBox26.Text = 0
            TextBox28.Text = 0
            TextBox30.Text = 0
            TextBox32.Text = 0
            TextBox22.Text = 0

            TextBox35.Text = 1
            TextBox37.Text = 1
            TextBox41.Text = 1
            TextBox44.Text = 1
            TextBox40.Text = 1
            TextBox33.Text = 1

        End If
    End Sub

    ''' <summary>
    ''' An aggregate over a stage with no items returns NULLs, and reading them into Integer throws.
    ''' That shows "No Existe Etapa" and keeps the earlier min and max, but the buttons still appear
    ''' and loading still runs.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        objCon1 = New SQLiteConnection(cadena_conexion)
        objCon1.Open()

        Try
            Me.objCommand = objCon1.CreateCommand

            Me.objCommand.CommandText = "Select min(idItem), max(idItem) FROM Item where idEtapa = @idEtapa;"
            Me.objCommand.Parameters.AddWithValue("@idEtapa", TextBox12.Text)

            Dim lector As SQLiteDataReader = objCommand.ExecuteReader()
            ' The Read result isn't checked because an aggregate query without GROUP BY always
            ' returns exactly one row.
            lector.Read()
            min = lector(0)
            max = lector(1)
            lector.Close()
        Catch ex As SQLiteException
            MsgBox(ex.Message)
        Catch ex As Exception
            MsgBox("No Existe Etapa")
        End Try
        objCon1.Close()

        ' Both step buttons are shown again, since an earlier step may have hidden one at a bound.
        Button6.Show()
        Button7.Show()
        Call CargarNombres()
        Call CargarFichaItem()
        Call CargarEjemploItem()
        Call discriminar()
        Call reset()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Call retroceder()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Call avanzar()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call ocultaritem()
    End Sub

    ''' <summary>
    ''' Reapplies the defaults for the current TipoCalculo without reloading anything from the
    ''' database.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call reset()
    End Sub

    Private Sub Cerrar_Click(sender As Object, e As EventArgs) Handles Cerrar.Click
        Me.Close()
    End Sub

    Private Sub Minimizar_Click(sender As Object, e As EventArgs) Handles Minimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ' Number inputs: digits, the culture's decimal separator and control keys such as Backspace.
    Private Sub SoloNumeros(sender As Object, e As KeyPressEventArgs) Handles TextBox27.KeyPress, TextBox28.KeyPress,
            TextBox29.KeyPress, TextBox30.KeyPress, TextBox31.KeyPress, TextBox33.KeyPress, TextBox34.KeyPress,
            TextBox35.KeyPress, TextBox36.KeyPress, TextBox37.KeyPress, TextBox38.KeyPress, TextBox39.KeyPress,
            TextBox40.KeyPress, TextBox41.KeyPress, TextBox42.KeyPress, TextBox43.KeyPress, TextBox44.KeyPress
        ' Setting Handled drops the key before it reaches the box. Only typed keys pass through
        ' this filter, so text set in code, such as by reset, is not checked.
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse
                e.KeyChar = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
            e.Handled = True
        End If
    End Sub
End Class
