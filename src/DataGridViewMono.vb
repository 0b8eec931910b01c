'Mono's DataGridView parses a new value before CellValidating, so a value that does not parse never
'reaches the validation, and its combo cell neither shows, selects nor reads back the DisplayMember
'of its DataSource; and it breaks when its empty list gets a first row while it listens. This lets a
'grid bound to a BindingSource behave there as the forms expect.
Public Class DataGridViewMono

    'Puts the cells under the grid's text and combo columns, keeping each combo column's list, and
    'lets the grid go while a first row is added to its empty list.
    Public Shared Sub Nasad(dg As DataGridView)
        Dim zdroj = DirectCast(dg.DataSource, BindingSource)
        AddHandler zdroj.AddingNew, Sub() If zdroj.Count = 0 Then dg.DataSource = Nothing
        AddHandler zdroj.ListChanged, Sub() If dg.DataSource Is Nothing AndAlso zdroj.Count > 0 Then dg.DataSource = zdroj
        For Each sloupec In dg.Columns.OfType(Of DataGridViewTextBoxColumn)()
            sloupec.CellTemplate = New TextBoxCell()
        Next
        For Each sloupec In dg.Columns.OfType(Of DataGridViewComboBoxColumn)()
            sloupec.CellTemplate = New ComboBoxCell With {.DataSource = sloupec.DataSource, .DisplayMember = sloupec.DisplayMember, .ValueMember = sloupec.ValueMember}
        Next
    End Sub

    'A value that does not parse goes on as typed, for CellValidating to refuse.
    Public Class TextBoxCell
        Inherits DataGridViewTextBoxCell

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Try
                Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            Catch ex As Exception
                Return formattedValue
            End Try
        End Function
    End Class

    'Shows the DisplayMember of the value's item and stores the ValueMember of the chosen one.
    Public Class ComboBoxCell
        Inherits DataGridViewComboBoxCell

        Private Function Najdi(clen As String, hodnota As Object) As DataRowView
            Return Items.Cast(Of DataRowView)().FirstOrDefault(Function(r) Equals(r(clen), hodnota))
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter, context As DataGridViewDataErrorContexts) As Object
            Dim polozka = Najdi(ValueMember, value)
            Return If(polozka Is Nothing, MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context), polozka(DisplayMember))
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim polozka = Najdi(DisplayMember, formattedValue)
            Return If(polozka Is Nothing, formattedValue, polozka(ValueMember))
        End Function

        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim seznam = DirectCast(DataGridView.EditingControl, ComboBox)
            seznam.SelectedIndex = seznam.FindStringExact(initialFormattedValue)
        End Sub
    End Class
End Class
