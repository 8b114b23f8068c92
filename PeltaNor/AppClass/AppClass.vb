' Plain data holders for the program's records: houses with their photos, criteria with their
' sub-criteria and integer weights, and calculation entries where each V collects R entries that
' share BaseCalculation's name, formula and result fields. ListViewItemComparer sorts ListView
' rows by the text of one column.
Namespace AppClass
    
    Public Class Rumah
        Public IdPerum As String
        Public NamaPerum As String
        Public Lokasi As String
        Public JenisPerum As String
        Public TipeRumah As String
        ''' <summary>
        ''' The list is created empty with the object, so callers can Add photos straight away; each
        ''' FotoRumah also keeps IdPerum to point back to its house.
        ''' </summary>
        Public FotoRumah As List(Of FotoRumah) = New List(Of FotoRumah)
    End Class

    Public Class FotoRumah
        Public IdFoto As String
        Public IdPerum As String
        Public FotoPerum As Image
    End Class

    Public Class Kriteria
        Public IdKriteria As String
        Public NamaKriteria As String
        Public W As Integer
        Public SubKriteria As List(Of SubKriteria) = New List(Of SubKriteria)()
    End Class

    Public Class SubKriteria
        Public IdSubkriteria As String
        Public IdKriteria As String
        Public NamaSubKriteria As String
        Public Bobot As Integer
    End Class

    Public Class BaseCalculation
        Public IndextName As String
        Public Formula As String
        Public Result As Double
    End Class

    Public Class R
        Inherits BaseCalculation
        Public IsBenefit As Boolean
        Public MaxValue As Integer
        Public MinValue As Integer
        Public WValue As Integer
    End Class

    Public Class V
        Inherits BaseCalculation
        Public ListR As List(Of R) = New List(Of R)()
    End Class

    Public Class ListViewItemComparer
        Implements IComparer

        Private ReadOnly _col As Integer
        Private ReadOnly _order As SortOrder

        Public Sub New()
            _col = 0
            _order = SortOrder.Ascending
        End Sub

        Public Sub New(column As Integer, order As SortOrder)
            _col = column
            _order = order
        End Sub

        ''' <summary>
        ''' Compares the chosen subitem's text with String.Compare, so numbers sort as text, e.g.
        ''' "10" comes before "9"; Descending just flips the sign. Both items must be ListViewItems
        ''' with a subitem at index _col.
        ''' </summary>
        Public Function Compare(x As Object, y As Object) As Integer _
          Implements IComparer.Compare
            Dim returnVal As Integer = -1
            returnVal = [String].Compare(CType(x, ListViewItem).SubItems(_col).Text, CType(y, ListViewItem).SubItems(_col).Text)

            If _order = SortOrder.Descending Then returnVal *= -1
            Return returnVal
        End Function

    End Class

End Namespace
