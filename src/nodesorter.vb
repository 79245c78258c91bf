Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.Collections

Public Class nodesorter
    Implements IComparer

    ''' <summary>
    ''' Each code node's position in its code name, taken at the first comparison of its lines,
    ''' before the sort moves any of them.
    ''' </summary>
    Private positions As New Dictionary(Of TreeNode, Integer)

    ''' <summary>
    ''' Two code nodes compare by their position in their code name, so code lines are never
    ''' ordered by text and keep their order; a code node as x compares greater than any other
    ''' node. Other nodes compare by culture-sensitive text.
    ''' </summary>
    Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim tx As TreeNode
        Dim ty As TreeNode

        tx = CType(x, TreeNode)
        ty = CType(y, TreeNode)

        If (tx.Tag Is "code") Then
            If (ty.Tag Is "code") Then
                If Not positions.ContainsKey(tx) Then
                    For Each line As TreeNode In tx.Parent.Nodes
                        positions(line) = line.Index
                    Next
                End If
                Return positions(tx).CompareTo(positions(ty))
            End If

            Return 1
        End If
        Compare = String.Compare(tx.Text, ty.Text)
    End Function
End Class
