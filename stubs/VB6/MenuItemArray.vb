' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray (the VB6 compatibility
' library is not to be had here): only the members that FMTStockChartX's designer and handlers use.
' Each MenuItem given to SetIndex gets that index, and its Click is raised as the array's Click
' with the clicked MenuItem as sender.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class MenuItemArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly indexes As New Dictionary(Of MenuItem, Short)

        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal item As MenuItem, ByVal index As Short)
            If Not indexes.ContainsKey(item) Then AddHandler item.Click, AddressOf ItemClick
            indexes(item) = index
        End Sub

        Public Function GetIndex(ByVal item As MenuItem) As Short
            Return indexes(item)
        End Function

        Private Sub ItemClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
