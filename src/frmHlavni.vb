''' <summary>
''' Handles a click on btnMaterial by calling Show on frmMaterialy.
''' </summary>
Public Class frmHlavni
    Private Sub btnMaterial_Click(sender As Object, e As EventArgs) Handles btnMaterial.Click
        frmMaterialy.Show()
    End Sub
End Class
