' Stand-in for the Krypton navigator (ComponentFactory.Krypton.Navigator), which no package registry
' serves: a tab control whose pages a user switches between. Members that only style the pages are
' kept and have no effect.
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Navigator

    Public Enum ButtonDisplay
        Hide
    End Enum

    Public Class NavigatorButtons
        Public Property CloseButtonDisplay As ButtonDisplay
    End Class

    Public Class KryptonPage
        Inherits TabPage
        Implements ISupportInitialize

        Public Property AutoHiddenSlideSize As Size
        Public Property Flags As Integer
        Public Property LastVisibleSet As Boolean
        Public Property ToolTipTitle As String
        Public Property UniqueName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonNavigator
        Inherits TabControl
        Implements ISupportInitialize

        Public ReadOnly Property Button As New NavigatorButtons

        Public ReadOnly Property Pages As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
