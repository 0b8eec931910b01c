Namespace dsDataTableAdapters

    'Čte tabulku dsData z PostgreSQL a zapisuje do ní změněné řádky; první sloupec je klíč.
    Public MustInherit Class TableAdapterBase
        Inherits Component

        ''' <summary>
        ''' This single adapter holds all four commands built in the constructor, and they share one
        ''' connection, which the adapter opens and closes around each Fill or Update.
        ''' </summary>
        Private ReadOnly adapter As New NpgsqlDataAdapter()

        Public Property ClearBeforeFill As Boolean

        ''' <summary>
        ''' The first column name is the key: it orders the SELECT and picks the row in UPDATE and
        ''' DELETE. Table and column names go straight into the SQL text, and only the values travel
        ''' as parameters.
        ''' </summary>
        Protected Sub New(tabulka As String, ParamArray sloupce As String())
            Dim spojeni As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Sklad").ConnectionString)
            Dim klic = sloupce(0)
            ' For units, this reads "SELECT ID_Merna_Jed, Popis FROM tblMerneJednotky ORDER BY
            ' ID_Merna_Jed".
            adapter.SelectCommand = New NpgsqlCommand($"SELECT {String.Join(", ", sloupce)} FROM {tabulka} ORDER BY {klic}", spojeni)
            adapter.InsertCommand = Prikaz($"INSERT INTO {tabulka} ({String.Join(", ", sloupce)}) VALUES (@{String.Join(", @", sloupce)})", spojeni, sloupce)
            ' The key is also in the SET list, so a changed key is written too, while WHERE uses
            ' the old key: a row re-keyed from 3 to 7 updates the record that still has 3.
            adapter.UpdateCommand = Prikaz($"UPDATE {tabulka} SET {String.Join(", ", sloupce.Select(Function(s) $"{s} = @{s}"))} WHERE {klic} = @puvodni", spojeni, sloupce, klic)
            ' DELETE takes no column values, only the original key, which is all a deleted row
            ' still offers.
            adapter.DeleteCommand = Prikaz($"DELETE FROM {tabulka} WHERE {klic} = @puvodni", spojeni, {}, klic)
        End Sub

        'Hodnoty jdou jako parametry ze sloupců řádku; @puvodni je původní klíč řádku.
        Private Shared Function Prikaz(sql As String, spojeni As NpgsqlConnection, sloupce As String(), Optional klic As String = Nothing) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, spojeni)
            For Each s In sloupce
                ' Each parameter reads the column of the same name from the row being saved, using
                ' its current version by default.
                cmd.Parameters.Add(New NpgsqlParameter With {.ParameterName = s, .SourceColumn = s})
            Next
            If klic IsNot Nothing Then
                ' The INSERT command is built without a key, so it never asks for an Original
                ' version, which newly added rows do not have.
                cmd.Parameters.Add(New NpgsqlParameter With {.ParameterName = "puvodni", .SourceColumn = klic, .SourceVersion = DataRowVersion.Original})
            End If
            Return cmd
        End Function

        Public Function Fill(table As DataTable) As Integer
            ' Without ClearBeforeFill, rows whose primary key is already in the table are
            ' refreshed in place rather than added twice.
            If ClearBeforeFill Then table.Clear()
            Return adapter.Fill(table)
        End Function

        'Zapíše řádky tabulky v daném stavu (vložené, upravené nebo smazané).
        Public Function Update(table As DataTable, stav As DataViewRowState) As Integer
            ' Select with an empty filter and sort returns only the rows in the given state, so
            ' each call writes just inserts, just updates or just deletes.
            Return adapter.Update(table.Select("", "", stav))
        End Function
    End Class

    Public Class tblMerneJednotkyTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            ' The key comes first, and the remaining columns follow in the order of the dsData
            ' table.
            MyBase.New("tblMerneJednotky", "ID_Merna_Jed", "Popis")
        End Sub
    End Class

    Public Class tblMaterialTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New("tblMaterial", "ID_Materialu", "Nazev_Mat", "ID_Merna_Jed", "Mnoz_Poj", "Mnoz_Do_Pa", "Datum", "Koment")
        End Sub
    End Class

    'Tabulky palet nemá žádný formulář; manažer je jen nese.
    Public Class tblPaletyTableAdapter
    End Class

    Public Class tblStav_PaTableAdapter
    End Class

    Public Class tblTyp_PaTableAdapter
    End Class

    'Uloží změny dsData: vložení, pak úpravy (jednotky před materiálem), pak mazání (materiál před jednotkami).
    Public Class TableAdapterManager
        Inherits Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete
        End Enum

        Public Property tblMaterialTableAdapter As tblMaterialTableAdapter
        Public Property tblMerneJednotkyTableAdapter As tblMerneJednotkyTableAdapter
        Public Property tblPaletyTableAdapter As tblPaletyTableAdapter
        Public Property tblStav_PaTableAdapter As tblStav_PaTableAdapter
        Public Property tblTyp_PaTableAdapter As tblTyp_PaTableAdapter
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property UpdateOrder As UpdateOrderOption

        Public Function UpdateAll(dataSet As dsData) As Integer
            Dim pocet = 0
            ' Inside each pass the units go first, so material 5 in the tests, which refers to the
            ' newly added unit 4, is written after that unit already exists.
            For Each stav In {DataViewRowState.Added, DataViewRowState.ModifiedCurrent}
                pocet += Uloz(tblMerneJednotkyTableAdapter, dataSet.tblMerneJednotky, stav) + Uloz(tblMaterialTableAdapter, dataSet.tblMaterial, stav)
            Next
            ' Deletes run last and in reverse order, so a unit is removed only after the material
            ' rows that point to it; the result is the sum of rows reported by all six Update
            ' calls.
            Return pocet + Uloz(tblMaterialTableAdapter, dataSet.tblMaterial, DataViewRowState.Deleted) + Uloz(tblMerneJednotkyTableAdapter, dataSet.tblMerneJednotky, DataViewRowState.Deleted)
        End Function

        'Adaptér, který manažer nenese, se přeskočí.
        Private Shared Function Uloz(adapter As TableAdapterBase, table As DataTable, stav As DataViewRowState) As Integer
            Return If(adapter Is Nothing, 0, adapter.Update(table, stav))
        End Function
    End Class
End Namespace
