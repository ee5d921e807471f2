' Stand-in for the DevComponents.DotNetBar control library, which no registry serves.
' Only the members that Form1.Designer.vb uses: ListViewEx is a plain ListView, and the
' style members keep what they are given and draw nothing.
Imports System.ComponentModel
Imports System.Drawing

Namespace DevComponents.DotNetBar
    Public Enum eStyle
        Office2007VistaGlass
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
    End Class

    Public Class StyleManager
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Class MetroColorGeneratorParameters
        Public Sub New(ByVal canvasColor As Color, ByVal baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub

        Public Property CanvasColor As Color
        Public Property BaseColor As Color
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Class ListViewEx
        Inherits System.Windows.Forms.ListView

        Public ReadOnly Property Border As New ElementStyle
        Public Property FocusCuesEnabled As Boolean = True
    End Class
End Namespace
