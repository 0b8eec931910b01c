'Typovaný DataSet skladu: měrné jednotky a materiál, jak je čtou a ukládají dsDataTableAdapters.
Public Class dsData
    Inherits DataSet

    ''' <summary>
    ''' Each dsData instance creates and owns its own pair of tables.
    ''' </summary>
    Public ReadOnly Property tblMerneJednotky As New tblMerneJednotkyDataTable()
    Public ReadOnly Property tblMaterial As New tblMaterialDataTable()

    Public Sub New()
        DataSetName = "dsData"
        ' Units are added before material, but no relation or foreign key between the two tables
        ' is declared here.
        Tables.Add(tblMerneJednotky)
        Tables.Add(tblMaterial)
    End Sub

    Public Class tblMerneJednotkyDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("tblMerneJednotky")
            ' Columns.Add returns the new column, so the key is set in the same step, and
            ' Rows.Find on this table looks rows up by ID_Merna_Jed.
            PrimaryKey = {Columns.Add("ID_Merna_Jed", GetType(Integer))}
            Columns.Add("Popis", GetType(String))
        End Sub
    End Class

    Public Class tblMaterialDataTable
        Inherits DataTable

        Public ReadOnly Property ID_MaterialuColumn As DataColumn

        Public Sub New()
            MyBase.New("tblMaterial")
            ' The columns are added in the same order as the material adapter lists them, with the
            ' key first.
            ID_MaterialuColumn = Columns.Add("ID_Materialu", GetType(Integer))
            PrimaryKey = {ID_MaterialuColumn}
            Columns.Add("Nazev_Mat", GetType(String))
            ' This column holds the key of a tblMerneJednotky row, and the link between them is
            ' kept only by that value.
            Columns.Add("ID_Merna_Jed", GetType(Integer))
            Columns.Add("Mnoz_Poj", GetType(Integer))
            Columns.Add("Mnoz_Do_Pa", GetType(Integer))
            Columns.Add("Datum", GetType(Date))
            Columns.Add("Koment", GetType(String))
        End Sub
    End Class
End Class
