Option Strict Off
Option Explicit On


<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class abiesDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableDataTable1 As DataTable1DataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.DataSetName = "abiesDataSet"
        Me.tableDataTable1 = New DataTable1DataTable()
        MyBase.Tables.Add(Me.tableDataTable1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DataTable1() As DataTable1DataTable
        Get
            Return Me.tableDataTable1
        End Get
    End Property
    
    Partial Public Class DataTable1DataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New("DataTable1")
            Me.Columns.Add("ejemplar", GetType(Integer))
            Me.Columns.Add("isbn", GetType(String))
            Me.Columns.Add("titulo", GetType(String))
            Me.Columns.Add("autor", GetType(String))
            Me.Columns.Add("editorial", GetType(String))
            Me.Columns.Add("ciudad", GetType(String))
            Me.Columns.Add("anopub", GetType(String))
            Me.Columns.Add("sig1", GetType(String))
            Me.Columns.Add("sig2", GetType(String))
            Me.Columns.Add("sig3", GetType(String))
            Me.Columns.Add("prestado", GetType(Boolean))
            Me.Columns.Add("codigolector", GetType(String))
            Me.Columns.Add("fechaprestamo", GetType(Date))
        End Sub
    End Class
End Class

Namespace abiesDataSetTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class DataTable1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        'One row per copy, with its title and, when it is on loan, its loan.
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function Fill(ByVal dataTable As abiesDataSet.DataTable1DataTable) As Integer
            Using connection As New OleDbConnection(My.Settings.abiesConnectionString)
                Using adapter As New OleDbDataAdapter("SELECT Ejemplares.IdEjemplar AS ejemplar, Fondos.ISBN AS isbn, Fondos.Titulo AS titulo, "& _ 
                    "Fondos.Autor AS autor, Fondos.Editorial AS editorial, Fondos.Ciudad AS ciudad, Fondos.AnoPub AS anopub, "& _ 
                    "Ejemplares.Sig1 AS sig1, Ejemplares.Sig2 AS sig2, Ejemplares.Sig3 AS sig3, Ejemplares.Prestado AS prestado, "& _ 
                    "Prestamos.CodigoLector AS codigolector, Prestamos.FechaPrestamo AS fechaprestamo "& _ 
                    "FROM (Ejemplares INNER JOIN Fondos ON Ejemplares.IdFondo = Fondos.IdFondo) "& _ 
                    "LEFT JOIN Prestamos ON Ejemplares.IdEjemplar = Prestamos.IdEjemplar ORDER BY Ejemplares.IdEjemplar", connection)
                    If (Me.ClearBeforeFill = true) Then
                        dataTable.Clear
                    End If
                    Return adapter.Fill(dataTable)
                End Using
            End Using
        End Function
    End Class
End Namespace
