Public Class frmMaterialy

    Private Sub frmMaterialy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Units load first because the unit combo column looks up each material's ID_Merna_Jed in
        ' tblMerneJednotky.
        Me.TblMerneJednotkyTableAdapter.Fill(Me.DsData.tblMerneJednotky)
        ' Mono's grid turns rows arriving in its empty bound list into a blank new row, so it lets
        ' go of the list until the materials are in.
        DataGridViewMono.Nasad(dgMaterialy)
        dgMaterialy.DataSource = Nothing
        Me.TblMaterialTableAdapter.Fill(Me.DsData.tblMaterial)
        dgMaterialy.DataSource = TblMaterialBindingSource

    End Sub
    'validace datagridView
    Private Sub dgMaterialy_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgMaterialy.CellValidating
        Dim dg As DataGridView = DirectCast(sender, DataGridView)

        dg.Rows(e.RowIndex).ErrorText = ""

        Select Case dg.Columns(e.ColumnIndex).DataPropertyName
            Case "Nazev_Mat", "ID_Merna_Jed"
                e.Cancel = Not GlobalsValidation.JeCokoliv(e, dg)
            Case "ID_Materialu", "Mnoz_Poj", "Mnoz_Do_Pa"
                e.Cancel = Not GlobalsValidation.JeCeleCislo(e, dg)
            Case "Datum"
                e.Cancel = Not GlobalsValidation.JeDateTime(e, dg)
        End Select
    End Sub

    'navázání na ID_Materialu pro autovyplnění
    Private Sub TblMaterialBindingSource_AddingNew(sender As Object, e As System.ComponentModel.AddingNewEventArgs) Handles TblMaterialBindingSource.AddingNew
        Dim mx = Globals.NajdiMaximalniHodnotuVTabulce(DsData.tblMaterial, "ID_Materialu")
        ' The next number becomes the column default, so the row being created takes it; e.g.
        ' highest 41 gives 42.
        Me.DsData.tblMaterial.ID_MaterialuColumn.DefaultValue = mx + 1
    End Sub

    Private Sub btnZavrit_Click(sender As Object, e As EventArgs) Handles btnZavrit.Click
        Me.Close()
    End Sub


    'ULOŽIT
    Private Sub TblMaterialBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles TblMaterialBindingNavigatorSaveItem.Click
        Ulozit()
    End Sub

    Private Sub Ulozit()
        Me.Validate()
        ' EndEdit commits the row still being edited, otherwise UpdateAll would not see it.
        TblMaterialBindingSource.EndEdit()
        TableAdapterManager.UpdateAll(Me.DsData)
    End Sub
   
    'formClosing - ptá se na uložení dat pokud byla data změněna
    Private Sub frmMaterialy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' GetChanges returns Nothing when no row was added, changed or deleted; answering No
        ' closes without saving.
        ' EndEdit first commits the row still being edited, as Ulozit does.
        TblMaterialBindingSource.EndEdit()
        If Not IsNothing(DsData.GetChanges) Then
            If (MsgBox("Chcete před zavřením uložit změny?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "DATA BYLA ZMĚNĚNA") = MsgBoxResult.Yes) Then
                Ulozit()
            End If
        End If
        dgMaterialy.DataSource = Nothing
        GC.Collect()
    End Sub

End Class
