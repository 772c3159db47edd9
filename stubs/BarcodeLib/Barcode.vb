' Stand-in for BarcodeLib, which no registry here serves: Code 128 drawn from ZXing.Net's encoder.
Imports System.Drawing
Imports ZXing
Imports ZXing.OneD

Namespace BarcodeLib

    Public Enum TYPE
        CODE128
    End Enum

    Public Class Barcode
        ''' <summary>
        ''' iType is ignored here, unlike BarcodeLib, which encodes the requested type.
        ''' </summary>
        Public Function Encode(iType As TYPE, stringToEncode As String, foreColor As Color, backColor As Color, width As Integer, height As Integer) As Image
            Dim matrix = New Code128Writer().encode(stringToEncode, BarcodeFormat.CODE_128, width, height)
            Dim bmp As New Bitmap(matrix.Width, matrix.Height)
            Using g = Graphics.FromImage(bmp), fore As New SolidBrush(foreColor)
                g.Clear(backColor)
                For x = 0 To matrix.Width - 1
                    If matrix(x, 0) Then g.FillRectangle(fore, x, 0, 1, matrix.Height)
                Next
            End Using
            Return bmp
        End Function
    End Class

End Namespace
