' Loads every row of one Access table into a shared DataSet and binds the grid, combo box, list
' box and text box to it. There are two load paths: an OleDbDataAdapter, or an OleDbDataReader
' read field by field. Each path clears the DataSet, calls ParametroConexion for the connection
' string and table name, adds the table under that name, and ends in MostrarDatos. The navigation
' buttons and the combo handler depend on a table having been loaded.
Imports System.Data.OleDb

Public Class FTestDB

    Dim MiConexion As New OleDbConnection
    Dim MisDatos As New DataSet
    ''' <summary>
    ''' Set by ParametroConexion before each load. It names both the queried table and the DataTable
    ''' added to MisDatos, which the bindings and the navigation look up by this name.
    ''' </summary>
    Dim NombreTablaEnDB As String


    Dim MiComando As New OleDbCommand
    ''' <summary>
    ''' Stays False until MostrarDatos has bound the controls, so SelectedIndexChanged events raised
    ''' while the first DataSource and members are assigned are ignored.
    ''' </summary>
    Dim CargaArticleCompleta As Boolean = False

    Private Sub FTestDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BCargarAdapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCargarAdapter.Click
        CargarLaTablaConAdapter()
    End Sub

    Private Sub BCargarDataReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCargarDataReader.Click
        CargarLaTablaConDataReader()
    End Sub

    Private Sub ParametroConexion()
        Dim TDBFile As String
        TDBFile = "D:\Tmp\TestAccesDBSimpleConMostrar\MonStock2013.accdb"

        MiConexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TDBFile & ";"

        NombreTablaEnDB = "TProduit"

    End Sub

    Private Sub CargarLaTablaConDataReader()
        Dim i As Integer

        ' Clearing keeps a single table in the DataSet, since adding a second table with the same
        ' name would throw.
        If MisDatos.Tables.Count > 0 Then
            MisDatos.Tables.Clear()
        End If

        ParametroConexion()

        MiConexion.Open()
        ' Closing the connection in Finally lets a later load open it again after a failed one.
        Try
            Dim TBTMP As New DataTable

            MiComando = MiConexion.CreateCommand()
            MiComando.CommandType = CommandType.Text
            MiComando.CommandText = "SELECT * FROM " & NombreTablaEnDB
            Dim Resultado As OleDbDataReader = MiComando.ExecuteReader()

            ' Columns are added with a name only, so each one is a String column and the values
            ' copied in below are held as strings.
            For i = 0 To Resultado.FieldCount - 1
                TBTMP.Columns.Add(Resultado.GetName(i))
            Next
            TBTMP.TableName = NombreTablaEnDB

            Do While Resultado.Read()
                ' Every field of the row is copied, whatever the number of columns.
                Dim Fila As DataRow = TBTMP.NewRow()
                For i = 0 To Resultado.FieldCount - 1
                    Fila(i) = Resultado(i)
                Next
                TBTMP.Rows.Add(Fila)
            Loop

            Resultado.Close()
            MisDatos.Tables.Add(TBTMP)
        Finally
            MiConexion.Close()
        End Try

        MostrarDatos()
    End Sub

    Private Sub MostrarDatos()
        Dim Obj As Control
        ' Bindings are removed from all top-level controls first, because adding a second Text
        ' binding to TBTest on a reload would throw.
        For Each Obj In Me.Controls
            Try
                Obj.DataBindings.Clear()
            Catch
            End Try
        Next

        ' All four controls bind to the same DataTable object. They therefore share one binding
        ' manager from the form's BindingContext and move together.
        DGVTest.DataSource = MisDatos.Tables(NombreTablaEnDB)

        CBTest.DataSource = MisDatos.Tables(NombreTablaEnDB)
        ' The table must have columns named Article and Id, and TBTest below needs a Stock column.
        CBTest.DisplayMember = "Article"
        CBTest.ValueMember = "Id"

        LBTest.DataSource = MisDatos.Tables(NombreTablaEnDB)
        LBTest.DisplayMember = "Article"

        TBTest.DataBindings.Add("Text", MisDatos.Tables(NombreTablaEnDB), "Stock")

        CargaArticleCompleta = True
    End Sub

    Private Sub CargarLaTablaConAdapter()
        If MisDatos.Tables.Count > 0 Then
            MisDatos.Tables.Clear()
        End If

        ParametroConexion()

        Dim TBTMP As New DataTable
        Dim Instrucion As String
        Dim Adap As OleDbDataAdapter

        Instrucion = "SELECT * FROM " & NombreTablaEnDB
        Adap = New OleDbDataAdapter(Instrucion, MiConexion)
        ' Fill opens the connection itself when it is closed and leaves it closed afterwards.
        ' Column types come from the provider rather than being strings.
        Adap.Fill(TBTMP)

        TBTMP.TableName = NombreTablaEnDB
        MisDatos.Tables.Add(TBTMP)

        Adap.Dispose()

        MiConexion.Close()

        MostrarDatos()

    End Sub

    Private Sub LecturaCircular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUltimo.Click, BSiguiente.Click, BAnterior.Click, BPrimero.Click

        If MisDatos.Tables.Count > 0 Then
            ' This is the binding manager the controls use, so setting Position moves the grid
            ' row, the list selection and the Stock text at once.
            Dim TB As BindingManagerBase = Me.BindingContext(MisDatos.Tables(NombreTablaEnDB))
            ' The clicked button is recognised by its Name. Anterior and Siguiente wrap around:
            ' with 5 rows, Anterior at position 0 goes to 4, and Siguiente at 4 goes to 0.
            Select Case sender.Name
                Case "BPrimero"
                    TB.Position = 0
                Case "BAnterior"
                    If TB.Position = 0 Then
                        TB.Position = TB.Count - 1
                    Else
                        TB.Position -= 1
                    End If
                Case "BSiguiente"
                    If TB.Position = TB.Count - 1 Then
                        TB.Position = 0
                    Else
                        TB.Position += 1
                    End If
                Case "BUltimo"
                    TB.Position = TB.Count - 1
            End Select
        End If

    End Sub


    Private Sub CBTest_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBTest.SelectedIndexChanged
        If Not CargaArticleCompleta Then
            Exit Sub
        End If

        ' SelectedValue is the Id of the selected row, because ValueMember is set to Id.
        Me.TBValueCombo.Text = Me.CBTest.SelectedValue
    End Sub

End Class
