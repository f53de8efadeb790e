' Drives the real window as a user does: it is shown, and its buttons are clicked.
Public Class FTestDBTests

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test starts from a fresh
    ''' window with nothing loaded.
    ''' </summary>
    Private ReadOnly Ventana As New FTestDB

    Public Sub New()
        ' Showing the window matters because PerformClick raises Click only on a button that can
        ' be selected, and a button on a hidden form cannot.
        Ventana.Show()
    End Sub

    ''' <summary>
    ''' The control must sit directly on the form. Returning Object lets the tests reach Text,
    ''' DataSource, Items and PerformClick through late binding, without casts.
    ''' </summary>
    Private Function Control(ByVal Nombre As String) As Object
        Return Ventana.Controls(Nombre)
    End Function

    Private Sub Pulsar(ByVal Nombre As String)
        Control(Nombre).PerformClick()
    End Sub

    ' The article and stock that each bound control shows, and the grid's current row.
    Private Function Posicion() As String
        ' The four parts agree only while every binding shares one position. For example, the
        ' first row reads "Pommes|Pommes|120|0".
        Return Control("LBTest").Text & "|" & Control("CBTest").Text & "|" & Control("TBTest").Text & "|" & Control("DGVTest").CurrentRow.Index
    End Function

    Private Function Filas() As String
        Dim Lineas As New List(Of String)
        ' This assumes the grid is bound straight to a DataTable. Fields are joined by ";" and
        ' rows by spaces, which is the form Tabla uses.
        For Each Fila As DataRow In Control("DGVTest").DataSource.Rows
            Lineas.Add(String.Join(";", Fila.ItemArray))
        Next
        Return String.Join(" ", Lineas)
    End Function

    Private Function Articulos(ByVal Nombre As String) As String
        Dim Lista As Object = Control(Nombre)
        Dim Textos As New List(Of String)
        For Each Elemento As Object In Lista.Items
            ' GetItemText gives the text each item is displayed with, not the item object itself.
            Textos.Add(Lista.GetItemText(Elemento))
        Next
        Return String.Join(",", Textos)
    End Function

    Private Const Tabla As String = "1;Pommes;120 2;Poires;45 3;Cerises;300 4;Abricots;12 5;Prunes;78"
    Private Const Nombres As String = "Pommes,Poires,Cerises,Abricots,Prunes"

    <Fact>
    Public Sub CargarConAdapterMuestraLaTabla()
        Pulsar("BCargarAdapter")
        Assert.Equal(Tabla, Filas())
        Assert.Equal(Nombres, Articulos("LBTest"))
        Assert.Equal(Nombres, Articulos("CBTest"))
        Assert.Equal("120", Control("TBTest").Text)
    End Sub

    ' Changes the program's own copy of the database, beside the test assembly.
    Private Sub Ejecutar(ByVal Instruccion As String)
        Using Conexion As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MonStock2013.accdb"))
            Conexion.Open()
            Call New Mono.Data.Sqlite.SqliteCommand(Instruccion, Conexion).ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub CargarConDataReaderMuestraLaTabla()
        Pulsar("BCargarDataReader")
        Assert.Equal(Tabla, Filas())
        Assert.Equal("120", Control("TBTest").Text)
        ' A fourth column is loaded too.
        Ejecutar("ALTER TABLE TProduit ADD COLUMN Precio TEXT DEFAULT 'x'")
        ' The Finally drops the column even when the assertion fails, so later tests still find
        ' three columns and match Tabla.
        Try
            Pulsar("BCargarDataReader")
            Assert.EndsWith("5;Prunes;78;x", Filas())
        Finally
            Ejecutar("ALTER TABLE TProduit DROP COLUMN Precio")
        End Try
    End Sub

    <Fact>
    Public Sub LecturaCircularMueveTodoYDaLaVuelta()
        ' Clicking all four before any load passes only if navigating an empty form throws
        ' nothing.
        For Each Boton As String In {"BPrimero", "BAnterior", "BSiguiente", "BUltimo"}
            Pulsar(Boton)
        Next
        Pulsar("BCargarAdapter")
        ' Moving back from row 0 wraps to row 4, and moving forward from row 4 wraps to row 0.
        Pulsar("BAnterior")
        Assert.Equal("Prunes|Prunes|78|4", Posicion())
        Pulsar("BSiguiente")
        Assert.Equal("Pommes|Pommes|120|0", Posicion())
        Pulsar("BSiguiente")
        Assert.Equal("Poires|Poires|45|1", Posicion())
        Pulsar("BUltimo")
        Pulsar("BAnterior")
        Assert.Equal("Abricots|Abricots|12|3", Posicion())
        Pulsar("BPrimero")
        Assert.Equal("Pommes|Pommes|120|0", Posicion())
    End Sub

    <Fact>
    Public Sub ElegirEnElComboMuestraSuId()
        Pulsar("BCargarAdapter")
        ' Choosing index 2 moves the shared position, so every bound control shows Cerises and
        ' TBValueCombo shows its id.
        Control("CBTest").SelectedIndex = 2
        Assert.Equal("3", Control("TBValueCombo").Text)
        Assert.Equal("Cerises|Cerises|300|2", Posicion())
    End Sub

    <Fact>
    Public Sub CargarOtraVezCambiaLaTablaYLosEnlaces()
        Pulsar("BCargarAdapter")
        Dim Primera As DataTable = Control("DGVTest").DataSource
        Pulsar("BCargarDataReader")
        Pulsar("BCargarAdapter")
        ' A reload must replace the table rather than add to it. The checks confirm five rows, one
        ' TBTest binding, and bindings that follow the new table.
        Assert.NotSame(Primera, Control("DGVTest").DataSource)
        Assert.Equal(Tabla, Filas())
        Assert.Equal(1, Control("TBTest").DataBindings.Count)
        Pulsar("BUltimo")
        Assert.Equal("Prunes|Prunes|78|4", Posicion())
    End Sub

End Class
