' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no registry here serves.
' It holds only what GestionFotos.Designer.vb sets: a plain button and panel, and palette values that
' are kept but not drawn.
Imports System.ComponentModel

Namespace Global.ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' Each enum here holds only the members that the designer sets; Krypton's own enums have more
    ''' members.
    ''' </summary>
    Public Enum ButtonStyle
        LowProfile
    End Enum

    Public Enum PaletteMode
        ProfessionalSystem
    End Enum

    Public Enum PaletteBackStyle
        Inherit
    End Enum

    Public Enum PaletteColorStyle
        Inherit
        Solid
    End Enum

    Public Enum PaletteRectangleAlign
        Inherit
    End Enum

    Public Enum PaletteImageStyle
        Inherit
    End Enum

    Public Enum PaletteRelativeAlign
        Center
        Far
    End Enum

    ''' <summary>
    ''' Krypton's InheritBool also has an Inherit member, which this stub lacks.
    ''' </summary>
    Public Enum InheritBool
        [False]
        [True]
    End Enum

    ''' <summary>Colours and image of a background, as the designer sets them.</summary>
    Public Class PaletteBack
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property ColorStyle As PaletteColorStyle
        Public Property Draw As InheritBool
        Public Property Image As Image
        Public Property ImageAlign As PaletteRectangleAlign
        Public Property ImageStyle As PaletteImageStyle
    End Class

    Public Class PaletteContentText
        Public Property Color1 As Color
        Public Property TextH As PaletteRelativeAlign
        Public Property TextV As PaletteRelativeAlign
    End Class

    Public Class PaletteContent
        Public ReadOnly Property ShortText As New PaletteContentText
    End Class

    ''' <summary>One state of a button: its background and its text.</summary>
    Public Class PaletteTriple
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Content As New PaletteContent
    End Class

    ''' <summary>The caption of a button, kept in the button's Text.</summary>
    Public Class ButtonValues
        Private ReadOnly boton As Control

        Public Sub New(ByVal pBoton As Control)
            boton = pBoton
        End Sub

        Public Property Text As String
            Get
                Return boton.Text
            End Get
            Set(ByVal value As String)
                boton.Text = value
            End Set
        End Property
    End Class

    Public Class KryptonButton
        Inherits Button
        Implements ISupportInitialize

        Public Sub New()
            Values = New ButtonValues(Me)
        End Sub

        Public ReadOnly Property Values As ButtonValues
        Public Property ButtonStyle As ButtonStyle
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property StateCommon As New PaletteTriple
        Public ReadOnly Property StateNormal As New PaletteTriple
        Public ReadOnly Property StatePressed As New PaletteTriple
        Public ReadOnly Property StateTracking As New PaletteTriple

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PanelBackStyle As PaletteBackStyle
        Public ReadOnly Property StateCommon As New PaletteBack
        Public ReadOnly Property StateDisabled As New PaletteBack
        Public ReadOnly Property StateNormal As New PaletteBack

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
