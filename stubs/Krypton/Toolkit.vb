' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
' serves: the controls the program uses, on the plain Windows Forms controls. Theme members are
' kept and have no effect.
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteMode
        ProfessionalSystem
        Office2010Blue
        Office2010Silver
        Office2010Black
    End Enum

    Public Enum LabelStyle
        NormalControl
        NormalPanel
        BoldControl
    End Enum

    ''' <summary>The text and image of a button, check box or label: those of the control itself.</summary>
    Public Class ContentValues
        Private ReadOnly owner As Control

        Public Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                ' Image casts the owner to ButtonBase, so for a KryptonLabel this stub throws an
                ' InvalidCastException, whereas Krypton's label values carry an image of their
                ' own.
                Return DirectCast(owner, ButtonBase).Image
            End Get
            Set(value As Image)
                DirectCast(owner, ButtonBase).Image = value
            End Set
        End Property
    End Class

    Public Class KryptonForm
        Inherits Form

        Private plainText As String = ""
        Private extra As String = ""

        Public Property PaletteMode As PaletteMode

        ''' <summary>The form's own text; the caption shows it with TextExtra beside it.</summary>
        Public Overrides Property Text As String
            Get
                Return plainText
            End Get
            Set(value As String)
                plainText = If(value, "")
                MyBase.Text = Caption()
            End Set
        End Property

        Public Property TextExtra As String
            Get
                Return extra
            End Get
            Set(value As String)
                extra = If(value, "")
                MyBase.Text = Caption()
            End Set
        End Property

        Private Function Caption() As String
            If extra = "" Then Return plainText
            Return plainText & " - " & extra
        End Function
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PaletteMode As PaletteMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button

        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public Property LabelStyle As LabelStyle
        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Sets the theme of the forms in the real toolkit; here it only joins its container.</summary>
    Public Class KryptonManager
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
