' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing, which is not to be had here.
' Only the members that Form1.Designer.vb sets; nothing in the program prints.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing
    Public Class PrintForm
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DocumentName As String
        Public Property Form As System.Windows.Forms.Form
        Public Property PrintAction As PrintAction
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String
    End Class
End Namespace
