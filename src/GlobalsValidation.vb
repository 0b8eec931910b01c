'validace buněk datagridView: True, když nová hodnota buňky vyhovuje; jinak chyba do řádku
Module GlobalsValidation
    ''' <summary>
    ''' A value made only of spaces, such as " ", is refused here just as an empty one is.
    ''' </summary>
    Public Function JeCokoliv(e As DataGridViewCellValidatingEventArgs, dg As DataGridView) As Boolean
        Return Vyhovuje(Not String.IsNullOrWhiteSpace(e.FormattedValue), "Hodnota musí být vyplněna.", e, dg)
    End Function

    Public Function JeCeleCislo(e As DataGridViewCellValidatingEventArgs, dg As DataGridView) As Boolean
        Dim cislo As Integer
        ' Integer.TryParse follows the current culture, so "25" passes and "hodně" is refused; the
        ' parsed number itself is thrown away.
        Return Vyhovuje(Integer.TryParse(e.FormattedValue, cislo), "Hodnota musí být celé číslo.", e, dg)
    End Function

    Public Function JeDateTime(e As DataGridViewCellValidatingEventArgs, dg As DataGridView) As Boolean
        Dim datum As Date
        Return Vyhovuje(Date.TryParse(e.FormattedValue, datum), "Hodnota musí být datum a čas.", e, dg)
    End Function

    Private Function Vyhovuje(ok As Boolean, chyba As String, e As DataGridViewCellValidatingEventArgs, dg As DataGridView) As Boolean
        ' A failed check writes its message to the whole row, while a passed one leaves any
        ' earlier ErrorText on the row as it was.
        If Not ok Then dg.Rows(e.RowIndex).ErrorText = chyba
        Return ok
    End Function
End Module
