' Stand-in for the EyeOpen image-similarity library (not served by any registry here): compares two
' pictures by the luminance projections of their rows and columns.
Namespace EyeOpen.Imaging
    ''' <summary>The mean luminance (0-255) of each row and each column of a picture scaled to a fixed size.</summary>
    Public Class ImageProjections
        Public ReadOnly Property Rows As Double()
        Public ReadOnly Property Columns As Double()

        Friend Sub New(ByVal adRows() As Double, ByVal adColumns() As Double)
            Me.Rows = adRows
            Me.Columns = adColumns
        End Sub
    End Class

    Public Class ComparableImage
        Private Const SIZE As Integer = 32

        Public ReadOnly Property Projections As ImageProjections

        Public Sub New(ByVal oFile As IO.FileInfo)
            Dim adRows(SIZE - 1) As Double
            Dim adColumns(SIZE - 1) As Double
            Using oImage As Image = Image.FromFile(oFile.FullName), oScaled As New Bitmap(oImage, SIZE, SIZE)
                For y As Integer = 0 To SIZE - 1
                    For x As Integer = 0 To SIZE - 1
                        Dim col As Color = oScaled.GetPixel(x, y)
                        Dim dLuma As Double = 0.299 * col.R + 0.587 * col.G + 0.114 * col.B
                        adRows(y) += dLuma / SIZE
                        adColumns(x) += dLuma / SIZE
                    Next
                Next
            End Using
            Projections = New ImageProjections(adRows, adColumns)
        End Sub

        ''' <summary>1.0 for the same picture; lower as the mean difference of the projections grows.</summary>
        Public Function CalculateSimilarity(ByVal oOther As ComparableImage) As Double
            Dim dDifference As Double
            For i As Integer = 0 To SIZE - 1
                dDifference += Math.Abs(Projections.Rows(i) - oOther.Projections.Rows(i))
                dDifference += Math.Abs(Projections.Columns(i) - oOther.Projections.Columns(i))
            Next
            Return 1 - dDifference / (2 * SIZE) / 255
        End Function
    End Class
End Namespace
