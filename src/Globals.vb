Module Globals
    'nejvyšší hodnota sloupce; smazaný a dosud neuložený řádek drží své číslo v databázi až do uložení,
    'a tak se počítá jeho původní hodnota; prázdná tabulka dá 0
    Public Function NajdiMaximalniHodnotuVTabulce(tabulka As DataTable, sloupec As String) As Integer
        Dim mx As Integer = 0
        For Each radek As DataRow In tabulka.Rows
            Dim hodnota = radek(sloupec, If(radek.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Default))
            If Not IsDBNull(hodnota) AndAlso hodnota > mx Then mx = hodnota
        Next
        Return mx
    End Function
End Module
