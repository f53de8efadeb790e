<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTestDB
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DGVTest = New System.Windows.Forms.DataGridView()
        Me.LBTest = New System.Windows.Forms.ListBox()
        Me.CBTest = New System.Windows.Forms.ComboBox()
        Me.TBTest = New System.Windows.Forms.TextBox()
        Me.BUltimo = New System.Windows.Forms.Button()
        Me.BSiguiente = New System.Windows.Forms.Button()
        Me.BAnterior = New System.Windows.Forms.Button()
        Me.BPrimero = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BCargarAdapter = New System.Windows.Forms.Button()
        Me.BCargarDataReader = New System.Windows.Forms.Button()
        Me.TBValueCombo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.DGVTest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVTest
        '
        Me.DGVTest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVTest.Location = New System.Drawing.Point(13, 26)
        Me.DGVTest.Name = "DGVTest"
        Me.DGVTest.Size = New System.Drawing.Size(433, 219)
        Me.DGVTest.TabIndex = 0
        '
        'LBTest
        '
        Me.LBTest.FormattingEnabled = True
        Me.LBTest.Location = New System.Drawing.Point(471, 30)
        Me.LBTest.Name = "LBTest"
        Me.LBTest.Size = New System.Drawing.Size(198, 134)
        Me.LBTest.TabIndex = 1
        '
        'CBTest
        '
        Me.CBTest.FormattingEnabled = True
        Me.CBTest.Location = New System.Drawing.Point(708, 30)
        Me.CBTest.Name = "CBTest"
        Me.CBTest.Size = New System.Drawing.Size(236, 21)
        Me.CBTest.TabIndex = 2
        '
        'TBTest
        '
        Me.TBTest.Location = New System.Drawing.Point(472, 192)
        Me.TBTest.Name = "TBTest"
        Me.TBTest.Size = New System.Drawing.Size(198, 20)
        Me.TBTest.TabIndex = 3
        '
        'BUltimo
        '
        Me.BUltimo.Location = New System.Drawing.Point(916, 226)
        Me.BUltimo.Name = "BUltimo"
        Me.BUltimo.Size = New System.Drawing.Size(68, 19)
        Me.BUltimo.TabIndex = 6
        Me.BUltimo.Text = "Ultimo"
        Me.BUltimo.UseVisualStyleBackColor = True
        '
        'BSiguiente
        '
        Me.BSiguiente.Location = New System.Drawing.Point(848, 226)
        Me.BSiguiente.Name = "BSiguiente"
        Me.BSiguiente.Size = New System.Drawing.Size(62, 19)
        Me.BSiguiente.TabIndex = 7
        Me.BSiguiente.Text = "Siguiente"
        Me.BSiguiente.UseVisualStyleBackColor = True
        '
        'BAnterior
        '
        Me.BAnterior.Location = New System.Drawing.Point(778, 226)
        Me.BAnterior.Name = "BAnterior"
        Me.BAnterior.Size = New System.Drawing.Size(64, 19)
        Me.BAnterior.TabIndex = 4
        Me.BAnterior.Text = "Anterior"
        Me.BAnterior.UseVisualStyleBackColor = True
        '
        'BPrimero
        '
        Me.BPrimero.Location = New System.Drawing.Point(709, 226)
        Me.BPrimero.Name = "BPrimero"
        Me.BPrimero.Size = New System.Drawing.Size(63, 19)
        Me.BPrimero.TabIndex = 5
        Me.BPrimero.Text = "Primero"
        Me.BPrimero.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "DataGridView con toda la tabla"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(468, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "ListBox con los articulos"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(705, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "ComboBox con los articulos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(469, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(246, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "TextBox con la cuantidad de articulo seleccionado"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(706, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Lectura circulare"
        '
        'BCargarAdapter
        '
        Me.BCargarAdapter.Location = New System.Drawing.Point(858, 110)
        Me.BCargarAdapter.Name = "BCargarAdapter"
        Me.BCargarAdapter.Size = New System.Drawing.Size(84, 38)
        Me.BCargarAdapter.TabIndex = 10
        Me.BCargarAdapter.Text = "Cargar con Adapter"
        Me.BCargarAdapter.UseVisualStyleBackColor = True
        '
        'BCargarDataReader
        '
        Me.BCargarDataReader.Location = New System.Drawing.Point(709, 110)
        Me.BCargarDataReader.Name = "BCargarDataReader"
        Me.BCargarDataReader.Size = New System.Drawing.Size(84, 38)
        Me.BCargarDataReader.TabIndex = 10
        Me.BCargarDataReader.Text = "Cargar con DataReader"
        Me.BCargarDataReader.UseVisualStyleBackColor = True
        '
        'TBValueCombo
        '
        Me.TBValueCombo.Location = New System.Drawing.Point(709, 74)
        Me.TBValueCombo.Name = "TBValueCombo"
        Me.TBValueCombo.Size = New System.Drawing.Size(233, 20)
        Me.TBValueCombo.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(706, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "TextBox con valor unido en el Combo"
        '
        'FTestDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1002, 257)
        Me.Controls.Add(Me.TBValueCombo)
        Me.Controls.Add(Me.BCargarDataReader)
        Me.Controls.Add(Me.BCargarAdapter)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BUltimo)
        Me.Controls.Add(Me.BSiguiente)
        Me.Controls.Add(Me.BAnterior)
        Me.Controls.Add(Me.BPrimero)
        Me.Controls.Add(Me.TBTest)
        Me.Controls.Add(Me.CBTest)
        Me.Controls.Add(Me.LBTest)
        Me.Controls.Add(Me.DGVTest)
        Me.Name = "FTestDB"
        Me.Text = "Test DB"
        CType(Me.DGVTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVTest As System.Windows.Forms.DataGridView
    Friend WithEvents LBTest As System.Windows.Forms.ListBox
    Friend WithEvents CBTest As System.Windows.Forms.ComboBox
    Friend WithEvents TBTest As System.Windows.Forms.TextBox
    Private WithEvents BUltimo As System.Windows.Forms.Button
    Private WithEvents BSiguiente As System.Windows.Forms.Button
    Private WithEvents BAnterior As System.Windows.Forms.Button
    Private WithEvents BPrimero As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BCargarAdapter As System.Windows.Forms.Button
    Friend WithEvents BCargarDataReader As System.Windows.Forms.Button
    Friend WithEvents TBValueCombo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
