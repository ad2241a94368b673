''' <summary>
''' Stores and reads Double values in a two-dimensional Array, addressed by two indices.
''' </summary>
Public Class Geograph
    ''' <summary>
    ''' Must hold a two-dimensional array before Setit or Getit is called.
    ''' </summary>
    Public Board As Array

    Public Sub Setit(ByVal value As Double, ByVal index1 As Integer, ByVal index2 As Integer)
        Board.SetValue(value, index1, index2)
    End Sub

    Public Function Getit(ByVal index1 As Integer, ByVal index2 As Integer)
        ' The stored element is converted with CDbl, though the function itself returns Object.
        Return CDbl(Board.GetValue(index1, index2))
    End Function

End Class
