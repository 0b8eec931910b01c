'Testy oken skladu nad databází z README: každý test si připraví tabulku materiálu sám.
Public Class MaterialyTests
    Implements IDisposable

    Public Sub New()
        ' Material is deleted before units because its rows can point to units; units above key 3
        ' are removed so that a test can add unit 4 again.
        Dotaz("DELETE FROM tblMaterial")
        Dotaz("DELETE FROM tblMerneJednotky WHERE ID_Merna_Jed > 3")
        ' Each triple holds key, name and unit key; Drát at row index 1 uses unit 3, which the
        ' first test expects to be shown as "m".
        For Each m In {({1, "Šroub", 1}), ({2, "Drát", 3}), ({3, "Barva", 2})}
            Dotaz("INSERT INTO tblMaterial (ID_Materialu, Nazev_Mat, ID_Merna_Jed, Mnoz_Poj, Mnoz_Do_Pa, Datum) VALUES (@p0, @p1, @p2, 10, 100, @p3)", m(0), m(1), m(2), New Date(2026, 12, 1))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the collection first, because disposing a form removes it from OpenForms
        ' while the loop is still running.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    'Hodnota dotazu přes nové spojení; hodnoty jdou jako @p0, @p1…
    Private Shared Function Dotaz(sql As String, ParamArray hodnoty As Object()) As Object
        ' A fresh connection on each call keeps the test's SQL apart from the form's adapters.
        ' ExecuteScalar returns the first column of the first row, and count(*) comes back as a
        ' 64-bit integer, which is why the asserts compare against 0L.
        Using spojeni As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Sklad").ConnectionString),
              cmd As New NpgsqlCommand(sql, spojeni)
            For i = 0 To hodnoty.Length - 1
                cmd.Parameters.AddWithValue("p" & i, hodnoty(i))
            Next
            spojeni.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    'Jako uživatel: hlavní okno, tlačítko Materiál.
    Private Shared Function Otevri() As frmMaterialy
        Dim hlavni As New frmHlavni()
        hlavni.Show()
        hlavni.btnMaterial.PerformClick()
        ' Single fails the test unless the button opened exactly one material window.
        Return Application.OpenForms.OfType(Of frmMaterialy).Single()
    End Function

    Private Shared Function Bunka(f As frmMaterialy, radek As Integer, sloupec As String) As DataGridViewCell
        ' Columns are found by DataPropertyName, so the tests do not depend on the grid's column
        ' order.
        Return f.dgMaterialy.Rows(radek).Cells(f.dgMaterialy.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = sloupec).Index)
    End Function

    'Napíše text do buňky a přejde na Komentář; vrací, zda grid buňku pustil.
    Private Shared Function Napis(f As frmMaterialy, radek As Integer, sloupec As String, text As String) As Boolean
        Dim g = f.dgMaterialy
        g.CurrentCell = Bunka(f, radek, sloupec)
        ' BeginEdit(True) selects the whole text, so setting Text replaces it, and the dirty flag
        ' makes leaving the cell commit the edit through parsing and CellValidating.
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.NotifyCurrentCellDirty(True)
        g.CurrentCell = Bunka(f, radek, "Koment")
        ' If validation cancels, CurrentCell stays on the edited cell, so equal column indexes
        ' mean the value was refused.
        Return g.CurrentCell.ColumnIndex <> Bunka(f, radek, sloupec).ColumnIndex
    End Function

    'Zavře okno a na otázku o uložení odpoví; vrací, zda se ptalo.
    Private Shared Function Zavri(f As frmMaterialy, odpoved As DialogResult) As Boolean
        Dim ptalo = False
        ' Tick answers every modal window that opens while Close waits by setting its
        ' DialogResult, which closes that window and records that a question was asked.
        Dim casovac As New Timer With {.Interval = 100}
        AddHandler casovac.Tick, Sub()
                                     For Each okno In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal).ToList()
                                         ptalo = True
                                         okno.DialogResult = odpoved
                                     Next
                                 End Sub
        casovac.Start()
        f.Close()
        ' The timer is disposed once Close returns, so it only answers questions asked during this
        ' one close.
        casovac.Dispose()
        Return ptalo
    End Function

    <Fact>
    Public Sub MaterialOtevreOknoSRadkyZDatabaze()
        Dim f = Otevri()
        Assert.True(f.Visible)
        ' Rows come back in key order because of the adapter's ORDER BY, and the new-row
        ' placeholder at the end is skipped.
        Assert.Equal({"Šroub", "Drát", "Barva"}, f.dgMaterialy.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(1).Value))
        ' The unit key 3 must be shown as its description both in the cell and in the open combo
        ' editor.
        Assert.Equal("m", Bunka(f, 1, "ID_Merna_Jed").FormattedValue)
        f.dgMaterialy.CurrentCell = Bunka(f, 1, "ID_Merna_Jed")
        f.dgMaterialy.BeginEdit(True)
        Assert.Equal("m", f.dgMaterialy.EditingControl.Text)
        ' Nothing was changed, so closing must not ask whether to save.
        Assert.False(Zavri(f, DialogResult.No))
    End Sub

    <Fact>
    Public Sub UlozitZapiseUpravuPridaniASmazani()
        Dim f = Otevri()
        Assert.True(Napis(f, 0, "Nazev_Mat", "Šroub M6"))
        ' The new row lands at index 3, after the three loaded rows; the query below expects it to
        ' be saved with key 4.
        f.BindingNavigatorAddNewItem.PerformClick()
        Assert.True(Napis(f, 3, "Nazev_Mat", "Lepidlo"))
        ' Position 1 is Drát, key 2, whose absence from the database is checked after the save.
        f.TblMaterialBindingSource.Position = 1
        f.BindingNavigatorDeleteItem.PerformClick()
        ' A single save writes the edit, the insert and the delete together.
        f.TblMaterialBindingNavigatorSaveItem.PerformClick()
        Assert.Equal("Šroub M6", Dotaz("SELECT Nazev_Mat FROM tblMaterial WHERE ID_Materialu = 1"))
        Assert.Equal("Lepidlo", Dotaz("SELECT Nazev_Mat FROM tblMaterial WHERE ID_Materialu = 4"))
        Assert.Equal(0L, Dotaz("SELECT count(*) FROM tblMaterial WHERE ID_Materialu = 2"))
        Assert.False(Zavri(f, DialogResult.No))
    End Sub

    <Fact>
    Public Sub ZavreniSeZmenamiSePtaAnoUloziNeNe()
        Dim f = Otevri()
        Napis(f, 0, "Nazev_Mat", "Matka")
        f.dgMaterialy.CurrentCell = Bunka(f, 1, "Koment")
        ' Answering No must leave the database unchanged.
        Assert.True(Zavri(f, DialogResult.No))
        Assert.Equal("Šroub", Dotaz("SELECT Nazev_Mat FROM tblMaterial WHERE ID_Materialu = 1"))
        f = Otevri()
        Napis(f, 0, "Nazev_Mat", "Matka")
        f.dgMaterialy.CurrentCell = Bunka(f, 1, "Koment")
        Assert.True(Zavri(f, DialogResult.Yes))
        Assert.Equal("Matka", Dotaz("SELECT Nazev_Mat FROM tblMaterial WHERE ID_Materialu = 1"))
        f = Otevri()
        ' This time the cell stays on row 0, so the change is still pending in the current row
        ' when the window closes, and Yes must still save it.
        Napis(f, 0, "Nazev_Mat", "Podložka")
        Assert.True(Zavri(f, DialogResult.Yes))
        Assert.Equal("Podložka", Dotaz("SELECT Nazev_Mat FROM tblMaterial WHERE ID_Materialu = 1"))
    End Sub

    <Fact>
    Public Sub SpatnaHodnotaBunkuDrziADobraProjde()
        Dim f = Otevri()
        ' Each case gives a column, a refused value and an accepted one: spaces for the name, a
        ' word for the quantity, and an impossible day and month for the date.
        For Each pokus In {({"Nazev_Mat", " ", "Hřebík"}), ({"Mnoz_Poj", "hodně", "25"}), ({"Datum", "32.13.2026", "2026-12-24 10:30"})}
            Assert.False(Napis(f, 0, pokus(0), pokus(1)))
            Assert.NotEqual("", f.dgMaterialy.Rows(0).ErrorText)
            Assert.True(Napis(f, 0, pokus(0), pokus(2)))
            Assert.Equal("", f.dgMaterialy.Rows(0).ErrorText)
        Next
        ' Accepted text is stored parsed: "25" becomes the integer 25, and the date text becomes a
        ' Date that includes the time.
        Assert.Equal(25, Bunka(f, 0, "Mnoz_Poj").Value)
        Assert.Equal(New Date(2026, 12, 24, 10, 30, 0), Bunka(f, 0, "Datum").Value)
    End Sub

    <Fact>
    Public Sub PridatDaDalsiCisloIPoSmazaniNejvyssiho()
        Dim f = Otevri()
        ' Key 3 is only marked as deleted and not yet saved, so the new row at index 2 must skip 3
        ' and take key 4, as the query below checks.
        f.DsData.tblMaterial.Rows.Find(3).Delete()
        f.BindingNavigatorAddNewItem.PerformClick()
        Assert.True(Napis(f, 2, "Nazev_Mat", "Lepidlo"))
        f.TblMaterialBindingNavigatorSaveItem.PerformClick()
        Assert.Equal("1,2,4", Dotaz("SELECT string_agg(ID_Materialu::text, ',' ORDER BY ID_Materialu) FROM tblMaterial"))
        f.Dispose()
        Dotaz("DELETE FROM tblMaterial")
        f = Otevri()
        ' With the table empty, the first added row must get key 1.
        f.BindingNavigatorAddNewItem.PerformClick()
        Assert.Equal(1, Bunka(f, 0, "ID_Materialu").Value)
    End Sub

    <Fact>
    Public Sub JednotkySeVkladajiPredMaterialemAMazouPoNem()
        Dim f = Otevri()
        ' Unit 4 and material 5, which points to it, are added straight to the DataSet; the join
        ' finds the unit only if both rows were written.
        f.DsData.tblMerneJednotky.Rows.Add(4, "l")
        f.DsData.tblMaterial.Rows.Add(5, "Olej", 4)
        f.TblMaterialBindingNavigatorSaveItem.PerformClick()
        Assert.Equal("l", Dotaz("SELECT Popis FROM tblMerneJednotky m JOIN tblMaterial USING (ID_Merna_Jed) WHERE ID_Materialu = 5"))
        ' Both deletions go into one save, and the manager removes the material before the unit.
        f.DsData.tblMaterial.Rows.Find(5).Delete()
        f.DsData.tblMerneJednotky.Rows.Find(4).Delete()
        f.TblMaterialBindingNavigatorSaveItem.PerformClick()
        Assert.Equal(0L, Dotaz("SELECT count(*) FROM tblMerneJednotky WHERE ID_Merna_Jed = 4"))
    End Sub
End Class
