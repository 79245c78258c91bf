Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.Collections

Public Class nodesorter
    Implements IComparer

    ''' <summary>
    ''' A code node as x always compares greater, so code lines are never ordered by text. Other
    ''' nodes compare by culture-sensitive text.
    ''' </summary>
    Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim tx As TreeNode
        Dim ty As TreeNode

        tx = CType(x, TreeNode)
        ty = CType(y, TreeNode)

        If (tx.Tag Is "code") Then

            Compare = 1
            Return 1
        End If
        Compare = String.Compare(tx.Text, ty.Text)
    End Function
End Class
