' Stand-in for the ComponentFactory.Krypton.Toolkit library (Krypton Toolkit), which no registry
' here serves. It holds only the members that the program's designers and forms use: plain
' Windows Forms controls underneath, showing the text, heading, image and font they are given.
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteRelativeAlign
        Center
        Far
    End Enum

    Public Enum LabelStyle
        TitlePanel
    End Enum

    ''' <summary>Values.Text, Values.Heading and Values.Image of a control: its text and image.</summary>
    Public Class ContentValues
        Private ReadOnly Owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public Property Text() As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property

        Public Property Heading() As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property

        ''' <summary>The image shows above the text of a button.</summary>
        Public Property Image() As Image
            Get
                Return CType(Owner, ButtonBase).Image
            End Get
            Set(ByVal value As Image)
                With CType(Owner, ButtonBase)
                    .Image = value
                    .TextImageRelation = TextImageRelation.ImageAboveText
                End With
            End Set
        End Property
    End Class

    ''' <summary>Alignment of a text; its Font is the owning control's font.</summary>
    Public Class PaletteText
        Private ReadOnly Owner As Control
        Public TextH As PaletteRelativeAlign
        Public TextV As PaletteRelativeAlign
        Public MultiLineH As PaletteRelativeAlign

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public Property Font() As Font
            Get
                Return Owner.Font
            End Get
            Set(ByVal value As Font)
                Owner.Font = value
            End Set
        End Property
    End Class

    Public Class PaletteImage
        Public ImageH As PaletteRelativeAlign
        Public ImageV As PaletteRelativeAlign
    End Class

    Public Class PaletteContent
        Public ReadOnly ShortText As PaletteText
        Public ReadOnly LongText As PaletteText
        Public ReadOnly Image As New PaletteImage

        Friend Sub New(ByVal owner As Control)
            ShortText = New PaletteText(owner)
            LongText = New PaletteText(owner)
        End Sub
    End Class

    Public Class PaletteState
        Public ReadOnly Content As PaletteContent

        Friend Sub New(ByVal owner As Control)
            Content = New PaletteContent(owner)
        End Sub
    End Class

    Public Class KryptonForm
        Inherits Form
    End Class

    ''' <summary>Keeps the look of the toolkit's controls; the stand-in has one look only.</summary>
    Public Class KryptonManager
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button

        Public ReadOnly Values As New ContentValues(Me)
        Public ReadOnly StateCommon As New PaletteState(Me)
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public ReadOnly Values As New ContentValues(Me)
        Public ReadOnly StateCommon As New PaletteContent(Me)
        Public ReadOnly StateNormal As New PaletteContent(Me)
        Public LabelStyle As LabelStyle

        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    ''' <summary>A group box whose Panel fills it and holds its children.</summary>
    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Values As New ContentValues(Me)
        Public ReadOnly Panel As New KryptonPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(Panel)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A split container whose Panel1 and Panel2 fill its two sides.</summary>
    Public Class KryptonSplitContainer
        Inherits SplitContainer

        Public Shadows ReadOnly Panel1 As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public Shadows ReadOnly Panel2 As New KryptonPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            MyBase.Panel1.Controls.Add(Panel1)
            MyBase.Panel2.Controls.Add(Panel2)
        End Sub
    End Class

End Namespace
