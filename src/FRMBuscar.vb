Imports System.Text.RegularExpressions

Namespace Global.PREHerramientaBuscar

    ''' <summary>
    ''' Search dialog: lists the rows of a query by one column, narrows them by the text typed, and hands
    ''' back the chosen row's id through DevolverColID ("" when nothing was chosen).
    ''' </summary>
    Public Class FRMBuscar

        Private dvDatos As DataView
        Private strColID As String = ""

        ' The only caller passes pFiltro and pOrden empty and pDatos Nothing; they are not used.
        Public Sub New(ByVal pColID As String, ByVal pColDescripcion As String, ByVal pSQL As String, ByVal pFiltro As String, ByVal pOrden As String, ByVal pDatos As Object)
            Me.InitializeComponent()
            dvDatos = New NEGGeneralAdvGrid.SQL().EjecutarSelect(pSQL, NEGGeneralAdvGrid.Grid.tipoAcceso.Residencia).DefaultView
            Me.lstDatos.DisplayMember = pColDescripcion
            Me.lstDatos.ValueMember = pColID
            Me.lstDatos.DataSource = dvDatos
        End Sub

        Public ReadOnly Property DevolverColID As String
            Get
                Return strColID
            End Get
        End Property

        Private Sub txtBuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscar.TextChanged
            ' LIKE treats * % [ ] as wildcards: each one typed is matched as itself.
            Dim pTexto As String = Regex.Replace(Me.txtBuscar.Text.Replace("'", "''"), "[\[\]*%]", "[$0]")
            dvDatos.RowFilter = "[" & Me.lstDatos.DisplayMember & "] LIKE '%" & pTexto & "%'"
        End Sub

        Private Sub Elegir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click, lstDatos.DoubleClick
            If Me.lstDatos.SelectedIndex < 0 Then Exit Sub
            strColID = Me.lstDatos.SelectedValue.ToString
            Me.Close()
        End Sub

    End Class

End Namespace
