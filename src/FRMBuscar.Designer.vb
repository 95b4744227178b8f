Namespace Global.PREHerramientaBuscar

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FRMBuscar
        Inherits System.Windows.Forms.Form

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.txtBuscar = New System.Windows.Forms.TextBox
            Me.lstDatos = New System.Windows.Forms.ListBox
            Me.BtnAceptar = New System.Windows.Forms.Button
            Me.SuspendLayout()
            '
            'txtBuscar
            '
            Me.txtBuscar.Location = New System.Drawing.Point(6, 6)
            Me.txtBuscar.Name = "txtBuscar"
            Me.txtBuscar.Size = New System.Drawing.Size(328, 20)
            Me.txtBuscar.TabIndex = 0
            '
            'lstDatos
            '
            Me.lstDatos.Location = New System.Drawing.Point(6, 32)
            Me.lstDatos.Name = "lstDatos"
            Me.lstDatos.Size = New System.Drawing.Size(328, 160)
            Me.lstDatos.TabIndex = 1
            '
            'BtnAceptar
            '
            Me.BtnAceptar.Location = New System.Drawing.Point(244, 198)
            Me.BtnAceptar.Name = "BtnAceptar"
            Me.BtnAceptar.Size = New System.Drawing.Size(90, 25)
            Me.BtnAceptar.TabIndex = 2
            Me.BtnAceptar.Text = "Aceptar"
            '
            'FRMBuscar
            '
            Me.AcceptButton = Me.BtnAceptar
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(340, 229)
            Me.Controls.Add(Me.txtBuscar)
            Me.Controls.Add(Me.lstDatos)
            Me.Controls.Add(Me.BtnAceptar)
            Me.Name = "FRMBuscar"
            Me.ShowIcon = False
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Buscar"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents txtBuscar As System.Windows.Forms.TextBox
        Friend WithEvents lstDatos As System.Windows.Forms.ListBox
        Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    End Class

End Namespace
