<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHlavni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnMaterial = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnMaterial
        '
        Me.btnMaterial.Location = New System.Drawing.Point(107, 56)
        Me.btnMaterial.Name = "btnMaterial"
        Me.btnMaterial.Size = New System.Drawing.Size(148, 62)
        Me.btnMaterial.TabIndex = 0
        Me.btnMaterial.Text = "Materiál"
        Me.btnMaterial.UseVisualStyleBackColor = True
        '
        'frmHlavni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 371)
        Me.Controls.Add(Me.btnMaterial)
        Me.Name = "frmHlavni"
        Me.Text = "Skladový systém"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnMaterial As Button
End Class
