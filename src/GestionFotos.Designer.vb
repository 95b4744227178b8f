<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionFotos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionFotos))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KryptonPanelToolBarFicha = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TBtnNuevo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.BtnAlojarFoto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtRutaNASS = New CLPTextBox.TextBoxEx
        Me.BtnBuscarNASS = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtRutaNIF = New CLPTextBox.TextBoxEx
        Me.BtnBuscarNIF = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.LabelEx1 = New CLPLabel.LabelEx
        Me.BtnResidente = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Residente_Nom = New CLPTextBox.TextBoxEx
        Me.txtRutaFoto = New CLPTextBox.TextBoxEx
        Me.BtnBuscarFoto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Residente_id = New CLPTextBox.TextBoxEx
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.MiPC = New System.Windows.Forms.OpenFileDialog
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanelToolBarFicha.SuspendLayout()
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAlojarFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarNASS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarNIF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnResidente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBuscarFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonPanelToolBarFicha)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtRutaNASS)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnBuscarNASS)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtRutaNIF)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnBuscarNIF)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelEx1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnResidente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Residente_Nom)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtRutaFoto)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnBuscarFoto)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Residente_id)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.SplitContainer1.Size = New System.Drawing.Size(449, 229)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 0
        '
        'KryptonPanelToolBarFicha
        '
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.TBtnNuevo)
        Me.KryptonPanelToolBarFicha.Controls.Add(Me.BtnAlojarFoto)
        Me.KryptonPanelToolBarFicha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanelToolBarFicha.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanelToolBarFicha.Name = "KryptonPanelToolBarFicha"
        Me.KryptonPanelToolBarFicha.PanelBackStyle = CType(16, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanelToolBarFicha.Size = New System.Drawing.Size(449, 25)
        Me.KryptonPanelToolBarFicha.StateCommon.Color1 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateCommon.Color2 = System.Drawing.Color.Transparent
        Me.KryptonPanelToolBarFicha.StateDisabled.Color1 = System.Drawing.Color.DarkOrange
        Me.KryptonPanelToolBarFicha.StateNormal.Color1 = System.Drawing.Color.Orange
        Me.KryptonPanelToolBarFicha.StateNormal.Color2 = System.Drawing.Color.White
        Me.KryptonPanelToolBarFicha.StateNormal.ColorStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPanelToolBarFicha.TabIndex = 14
        '
        'TBtnNuevo
        '
        Me.TBtnNuevo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.TBtnNuevo.Location = New System.Drawing.Point(6, 2)
        Me.TBtnNuevo.Margin = New System.Windows.Forms.Padding(1)
        Me.TBtnNuevo.Name = "TBtnNuevo"
        Me.TBtnNuevo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.TBtnNuevo.Size = New System.Drawing.Size(61, 21)
        Me.TBtnNuevo.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateCommon.Back.Image = CType(resources.GetObject("TBtnNuevo.StateCommon.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StateNormal.Back.Image = CType(resources.GetObject("TBtnNuevo.StateNormal.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TBtnNuevo.StateNormal.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TBtnNuevo.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.TBtnNuevo.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.TBtnNuevo.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.TBtnNuevo.StatePressed.Back.Image = CType(resources.GetObject("TBtnNuevo.StatePressed.Back.Image"), System.Drawing.Image)
        Me.TBtnNuevo.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.TBtnNuevo.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.TBtnNuevo.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.TBtnNuevo.TabIndex = 7
        Me.TBtnNuevo.Values.Text = "Aceptar"
        '
        'BtnAlojarFoto
        '
        Me.BtnAlojarFoto.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.BtnAlojarFoto.Location = New System.Drawing.Point(68, 2)
        Me.BtnAlojarFoto.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnAlojarFoto.Name = "BtnAlojarFoto"
        Me.BtnAlojarFoto.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
        Me.BtnAlojarFoto.Size = New System.Drawing.Size(86, 21)
        Me.BtnAlojarFoto.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.BtnAlojarFoto.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.BtnAlojarFoto.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.BtnAlojarFoto.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.BtnAlojarFoto.StateCommon.Back.Image = CType(resources.GetObject("BtnAlojarFoto.StateCommon.Back.Image"), System.Drawing.Image)
        Me.BtnAlojarFoto.StateCommon.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnAlojarFoto.StateCommon.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnAlojarFoto.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.BtnAlojarFoto.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.BtnAlojarFoto.StateNormal.Back.Color1 = System.Drawing.Color.Transparent
        Me.BtnAlojarFoto.StateNormal.Back.Color2 = System.Drawing.Color.Transparent
        Me.BtnAlojarFoto.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.BtnAlojarFoto.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.BtnAlojarFoto.StateNormal.Back.Image = CType(resources.GetObject("BtnAlojarFoto.StateNormal.Back.Image"), System.Drawing.Image)
        Me.BtnAlojarFoto.StateNormal.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnAlojarFoto.StateNormal.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnAlojarFoto.StateNormal.Content.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.BtnAlojarFoto.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.BtnAlojarFoto.StatePressed.Back.Color1 = System.Drawing.Color.Transparent
        Me.BtnAlojarFoto.StatePressed.Back.Color2 = System.Drawing.Color.Transparent
        Me.BtnAlojarFoto.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.BtnAlojarFoto.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.BtnAlojarFoto.StatePressed.Back.Image = CType(resources.GetObject("BtnAlojarFoto.StatePressed.Back.Image"), System.Drawing.Image)
        Me.BtnAlojarFoto.StatePressed.Back.ImageAlign = CType(1, ComponentFactory.Krypton.Toolkit.PaletteRectangleAlign)
        Me.BtnAlojarFoto.StatePressed.Back.ImageStyle = CType(4, ComponentFactory.Krypton.Toolkit.PaletteImageStyle)
        Me.BtnAlojarFoto.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.BtnAlojarFoto.StateTracking.Back.Color1 = System.Drawing.Color.PaleTurquoise
        Me.BtnAlojarFoto.TabIndex = 6
        Me.BtnAlojarFoto.Values.Text = "Alojar Foto"
        '
        'txtRutaNASS
        '
        Me.txtRutaNASS.BackColor = System.Drawing.Color.White
        Me.txtRutaNASS.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtRutaNASS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRutaNASS.CbBuscarEntidad = Nothing
        Me.txtRutaNASS.CbBuscarPosicion = CType(0, Byte)
        Me.txtRutaNASS.CbDecimals = CType(2, Byte)
        Me.txtRutaNASS.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtRutaNASS.CbEsRequerido = False
        Me.txtRutaNASS.CbFormat = CLPTextBox.tbFormats.General_Numbers
        Me.txtRutaNASS.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
        Me.txtRutaNASS.CbUserValues = Nothing
        Me.txtRutaNASS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtRutaNASS.ForeColor = System.Drawing.Color.Black
        Me.txtRutaNASS.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtRutaNASS.Location = New System.Drawing.Point(6, 161)
        Me.txtRutaNASS.Name = "txtRutaNASS"
        Me.txtRutaNASS.Size = New System.Drawing.Size(328, 20)
        Me.txtRutaNASS.TabIndex = 1
        '
        'BtnBuscarNASS
        '
        Me.BtnBuscarNASS.Location = New System.Drawing.Point(339, 157)
        Me.BtnBuscarNASS.Name = "BtnBuscarNASS"
        Me.BtnBuscarNASS.Size = New System.Drawing.Size(90, 25)
        Me.BtnBuscarNASS.TabIndex = 0
        Me.BtnBuscarNASS.Values.Text = "Buscar NASS"
        '
        'txtRutaNIF
        '
        Me.txtRutaNIF.BackColor = System.Drawing.Color.White
        Me.txtRutaNIF.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtRutaNIF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRutaNIF.CbBuscarEntidad = Nothing
        Me.txtRutaNIF.CbBuscarPosicion = CType(0, Byte)
        Me.txtRutaNIF.CbDecimals = CType(2, Byte)
        Me.txtRutaNIF.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtRutaNIF.CbEsRequerido = False
        Me.txtRutaNIF.CbFormat = CLPTextBox.tbFormats.General_Numbers
        Me.txtRutaNIF.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
        Me.txtRutaNIF.CbUserValues = Nothing
        Me.txtRutaNIF.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtRutaNIF.ForeColor = System.Drawing.Color.Black
        Me.txtRutaNIF.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtRutaNIF.Location = New System.Drawing.Point(6, 118)
        Me.txtRutaNIF.Name = "txtRutaNIF"
        Me.txtRutaNIF.Size = New System.Drawing.Size(328, 20)
        Me.txtRutaNIF.TabIndex = 1
        '
        'BtnBuscarNIF
        '
        Me.BtnBuscarNIF.Location = New System.Drawing.Point(339, 114)
        Me.BtnBuscarNIF.Name = "BtnBuscarNIF"
        Me.BtnBuscarNIF.Size = New System.Drawing.Size(90, 25)
        Me.BtnBuscarNIF.TabIndex = 0
        Me.BtnBuscarNIF.Values.Text = "Buscar NIF"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx1.Location = New System.Drawing.Point(4, 3)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(64, 13)
        Me.LabelEx1.TabIndex = 5
        Me.LabelEx1.Text = "Residente"
        '
        'BtnResidente
        '
        Me.BtnResidente.Location = New System.Drawing.Point(339, 25)
        Me.BtnResidente.Name = "BtnResidente"
        Me.BtnResidente.Size = New System.Drawing.Size(90, 25)
        Me.BtnResidente.TabIndex = 0
        Me.BtnResidente.Values.Text = "Residente"
        '
        'Residente_Nom
        '
        Me.Residente_Nom.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Residente_Nom.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Residente_Nom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Residente_Nom.CbBuscarEntidad = Nothing
        Me.Residente_Nom.CbBuscarPosicion = CType(0, Byte)
        Me.Residente_Nom.CbDecimals = CType(2, Byte)
        Me.Residente_Nom.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Residente_Nom.CbEsRequerido = False
        Me.Residente_Nom.CbFormat = CLPTextBox.tbFormats.General_Numbers
        Me.Residente_Nom.CbTipoTexto = CLPTextBox.TipTexto.General
        Me.Residente_Nom.CbUserValues = Nothing
        Me.Residente_Nom.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Residente_Nom.ForeColor = System.Drawing.Color.Red
        Me.Residente_Nom.ForeColorDisabled = System.Drawing.Color.Red
        Me.Residente_Nom.Location = New System.Drawing.Point(7, 27)
        Me.Residente_Nom.Name = "Residente_Nom"
        Me.Residente_Nom.ReadOnly = True
        Me.Residente_Nom.Size = New System.Drawing.Size(328, 20)
        Me.Residente_Nom.TabIndex = 3
        '
        'txtRutaFoto
        '
        Me.txtRutaFoto.BackColor = System.Drawing.Color.White
        Me.txtRutaFoto.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtRutaFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRutaFoto.CbBuscarEntidad = Nothing
        Me.txtRutaFoto.CbBuscarPosicion = CType(0, Byte)
        Me.txtRutaFoto.CbDecimals = CType(2, Byte)
        Me.txtRutaFoto.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtRutaFoto.CbEsRequerido = False
        Me.txtRutaFoto.CbFormat = CLPTextBox.tbFormats.General_Numbers
        Me.txtRutaFoto.CbTipoTexto = CLPTextBox.TipTexto.Alfanumerico
        Me.txtRutaFoto.CbUserValues = Nothing
        Me.txtRutaFoto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtRutaFoto.ForeColor = System.Drawing.Color.Black
        Me.txtRutaFoto.ForeColorDisabled = System.Drawing.Color.Red
        Me.txtRutaFoto.Location = New System.Drawing.Point(7, 74)
        Me.txtRutaFoto.Name = "txtRutaFoto"
        Me.txtRutaFoto.Size = New System.Drawing.Size(328, 20)
        Me.txtRutaFoto.TabIndex = 1
        '
        'BtnBuscarFoto
        '
        Me.BtnBuscarFoto.Location = New System.Drawing.Point(339, 70)
        Me.BtnBuscarFoto.Name = "BtnBuscarFoto"
        Me.BtnBuscarFoto.Size = New System.Drawing.Size(90, 25)
        Me.BtnBuscarFoto.TabIndex = 0
        Me.BtnBuscarFoto.Values.Text = "Buscar FOTO"
        '
        'Residente_id
        '
        Me.Residente_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Residente_id.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Residente_id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Residente_id.CbBuscarEntidad = Nothing
        Me.Residente_id.CbBuscarPosicion = CType(0, Byte)
        Me.Residente_id.CbDecimals = CType(2, Byte)
        Me.Residente_id.CbDecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.Residente_id.CbEsRequerido = False
        Me.Residente_id.CbFormat = CLPTextBox.tbFormats.General_Numbers
        Me.Residente_id.CbTipoTexto = CLPTextBox.TipTexto.General
        Me.Residente_id.CbUserValues = Nothing
        Me.Residente_id.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Residente_id.ForeColor = System.Drawing.Color.Red
        Me.Residente_id.ForeColorDisabled = System.Drawing.Color.Red
        Me.Residente_id.Location = New System.Drawing.Point(170, 27)
        Me.Residente_id.Name = "Residente_id"
        Me.Residente_id.ReadOnly = True
        Me.Residente_id.Size = New System.Drawing.Size(100, 20)
        Me.Residente_id.TabIndex = 4
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape1, Me.RectangleShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(449, 200)
        Me.ShapeContainer1.TabIndex = 6
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape4
        '
        Me.RectangleShape4.Location = New System.Drawing.Point(4, 154)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(426, 32)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(4, 110)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(426, 34)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(4, 65)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(427, 36)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(4, 20)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(427, 32)
        '
        'GestionFotos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 229)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "GestionFotos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestión Fotos"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.KryptonPanelToolBarFicha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanelToolBarFicha.ResumeLayout(False)
        CType(Me.TBtnNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAlojarFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarNASS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarNIF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnResidente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBuscarFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtRutaFoto As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarFoto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents MiPC As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents BtnResidente As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Residente_Nom As CLPTextBox.TextBoxEx
    Friend WithEvents Residente_id As CLPTextBox.TextBoxEx
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Protected WithEvents BtnAlojarFoto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtRutaNASS As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarNASS As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtRutaNIF As CLPTextBox.TextBoxEx
    Friend WithEvents BtnBuscarNIF As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
