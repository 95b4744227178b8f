' Windows form for attaching a resident's photo and the images of their NIF and NASS documents to
' the database. The constructor stores a resident id, and Load shows that id and the resident's
' name. The user can switch residents through a search dialog and pick up to three JPEG files, one
' per path box. On upload, the form makes sure a ResFoto row exists for the resident. It then
' reads each chosen file into a byte array and sends it, with the resident id, to the stored
' procedure matching that image type.
Imports NEGGeneralAdvGrid
Imports NEGFichas
Public Class GestionFotos

#Region "Variables"
    Private NGSQL As New NEGGeneralAdvGrid.SQL
    Private NGFicha As New NEGFichas.General
    ''' <summary>
    ''' Read only at load. Picking another resident later changes Residente_id.Text but not this
    ''' field, so the uploads use the text box value.
    ''' </summary>
    Private idResidenteSeleccionado As Integer
#End Region

#Region "Propiedades"
#End Region

#Region " Constructors "

    Public Sub New(ByVal pidResidente As Integer)

        Me.InitializeComponent()
        idResidenteSeleccionado = pidResidente
    End Sub

#End Region

#Region "Eventos"

    Private Sub BtnResidente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResidente.Click
        Try
            Dim frmBuscar As New PREHerramientaBuscar.FRMBuscar("IDRESIDENTE", "NOMBREAPELLIDO1APELLIDO2", "SELECT * FROM RESIDENTE", "", "", Nothing)
            frmBuscar.ShowDialog(Me)
            ' An empty DevolverColID means no row was chosen, so the current resident stays as it
            ' is.
            If frmBuscar.DevolverColID <> "" Then
                Me.Residente_id.Text = frmBuscar.DevolverColID
                ApellidosResidente(CInt(frmBuscar.DevolverColID))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnResidente_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BuscarEnMiPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarFoto.Click, BtnBuscarNASS.Click, BtnBuscarNIF.Click
        Try
            With Me.MiPC
                .Title = "Selecciona una imagen"
                ' The filter limits the dialog to .jpg files, and GuardarFoto relies on these
                ' paths being readable files.
                .Filter = "Imagenes (*jpg)| *.jpg"
                .InitialDirectory = "c:"
            End With

            If Me.MiPC.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' All three browse buttons share this handler, and the sender's upper-cased Name
                ' decides which path box gets the file. A sender that is not a KryptonButton makes
                ' the cast throw, which the Catch reports.
                Dim objBoton As Windows.Forms.Control = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton)
                Select Case objBoton.Name.ToUpper
                    Case "BTNBUSCARFOTO"
                        Me.txtRutaFoto.Text = Me.MiPC.FileName
                    Case "BTNBUSCARNASS"
                        Me.txtRutaNASS.Text = Me.MiPC.FileName
                    Case "BTNBUSCARNIF"
                        Me.txtRutaNIF.Text = Me.MiPC.FileName
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BuscarEnMiPC_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BtnAlojarFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlojarFoto.Click
        Dim boolAlojar As Boolean
        Try
            ' The resident id is read from the text box, not from idResidenteSeleccionado. A
            ' non-numeric value there makes CInt throw, and the Catch reports it.
            If Me.Residente_id.Text = "" Then
                MessageBox.Show("Por Favor,debes escoger un Residente para asignarle esa Foto", "Comprobar Residente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            'Comprobamos si existe una fila para ese residente,se debe insertar sino existe.
            If Not ComprobarResFoto(CInt(Me.Residente_id.Text)) Then
                ' The new row holds this id, the resident id and three NULLs, so the upload
                ' procedures that follow have a row to work on.
                Dim pIdMax As Integer = NGFicha.CalcularIdMaximo("ResFoto", NEGGeneral.General.tipoAcceso.Residencia)
                NGSQL.EjecutarSQL("INSERT INTO ResFoto VALUES (  " & pIdMax & ", " & CInt(Me.Residente_id.Text) & ", NULL,NULL,NULL)", NEGGeneralAdvGrid.Grid.tipoAcceso.Residencia)
            End If
            'Foto
            If Me.txtRutaFoto.Text <> "" Then
                ' On the first failed upload the handler stops. Images already sent stay stored,
                ' the remaining ones are skipped, and no success message appears, because
                ' GuardarFoto has already shown the error.
                If Not GuardarFoto(CInt(Me.Residente_id.Text), Me.txtRutaFoto.Text, TipoFotoAlojar.UploadFOTOResidente) Then Exit Sub
                boolAlojar = True
            End If
            'NIF
            If Me.txtRutaNIF.Text <> "" Then
                If Not GuardarFoto(CInt(Me.Residente_id.Text), Me.txtRutaNIF.Text, TipoFotoAlojar.UploadNIFResidente) Then Exit Sub
                boolAlojar = True
            End If
            'NASS
            If Me.txtRutaNASS.Text <> "" Then
                If Not GuardarFoto(CInt(Me.Residente_id.Text), Me.txtRutaNASS.Text, TipoFotoAlojar.UploadNASSResidente) Then Exit Sub
                boolAlojar = True
            End If

            ' boolAlojar stays False when all three path boxes are empty, so nothing is uploaded
            ' and no message appears.
            If boolAlojar Then
                MessageBox.Show("Fotos Alojadas Correctamente", "Fotos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnAlojarFoto_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnNuevo.Click
        Me.Close()
    End Sub

#End Region

#Region "Métodos"
    'Nos trae el Nombre y apellidos de un residente dado un id de este.
    Private Sub ApellidosResidente(ByVal pidResidente As Integer)
        Dim pDtResidente As New DataTable
        Try
            ' An id with no matching RESIDENTE row leaves Rows empty, so Rows(0) throws. The Catch
            ' shows the error and the name box keeps its previous text.
            pDtResidente = NGSQL.EjecutarSelect(" SELECT *  FROM RESIDENTE  WHERE (IDRESIDENTE = " & pidResidente & ")", NEGGeneralAdvGrid.Grid.tipoAcceso.Residencia)
            Me.Residente_Nom.Text = pDtResidente.Rows(0)("NOMBRE").ToString.ToUpper & " " & pDtResidente.Rows(0)("APELLIDO1").ToString.ToUpper & " " & pDtResidente.Rows(0)("APELLIDO2").ToString.ToUpper
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ApellidosResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    'Nos dice si se puede hacer una insert o un update en la ResFoto dado un idResidente.
    Private Function ComprobarResFoto(ByVal pidResidente As Integer) As Boolean
        Try
            ' A query error returns False, the same as no rows found, so the caller then tries the
            ' insert.
            If NGSQL.EjecutarSelect(" SELECT *  FROM ResFoto  WHERE idResidente = " & pidResidente, NEGGeneralAdvGrid.Grid.tipoAcceso.Residencia).Rows.Count > 0 Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    'Nos avisa de que tipo es la foto que guardamos
    Public Enum TipoFotoAlojar
        UploadNIFResidente
        UploadNASSResidente
        UploadFOTOResidente
    End Enum
    'Guardamos la foto para un residente dado,con su RutaFoto y idrespectivo a donde se va a guardar,y el tipo de la foto con lo que se decide que campo iría.
    Public Function GuardarFoto(ByVal pidResidente As Integer, ByVal pRutaFoto As String, ByVal pTipoFotoAlojar As TipoFotoAlojar) As Boolean
        Dim pNombreProcedimiento As String
        Try
            Dim fsFoto As New System.IO.FileStream(pRutaFoto, IO.FileMode.Open, IO.FileAccess.Read)

            Select Case pTipoFotoAlojar
                Case TipoFotoAlojar.UploadNASSResidente
                    pNombreProcedimiento = "UploadNASSResidente"
                Case TipoFotoAlojar.UploadNIFResidente
                    pNombreProcedimiento = "UploadNIFResidente"
                Case TipoFotoAlojar.UploadFOTOResidente
                    pNombreProcedimiento = "UploadFOTOResidente"
            End Select

            ' VB array bounds are upper indices, so Length - 1 gives exactly Length bytes. For
            ' example, a 2048-byte file gives imagen(0 To 2047). A file larger than Integer allows
            ' makes CInt throw, and the Catch reports it and returns False.
            Dim imagen(CInt(fsFoto.Length) - 1) As Byte
            fsFoto.Read(imagen, 0, CInt(fsFoto.Length))
            fsFoto.Close()
            fsFoto = Nothing

            ' Puedo insertar una imagen con un parametro de cualquier 
            'otro tipo, como un simple String.
            NGSQL.EjecutarProcedimientoAlmacenado(pNombreProcedimiento, imagen, pidResidente, NEGGeneralAdvGrid.Grid.tipoAcceso.Residencia)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GuardarFoto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

#End Region

    Private Sub GestionFotos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Integer is converted to text implicitly. Then ApellidosResidente fills the name box
        ' for the id passed to the constructor.
        Me.Residente_id.Text = idResidenteSeleccionado
        ApellidosResidente(idResidenteSeleccionado)
    End Sub
End Class
