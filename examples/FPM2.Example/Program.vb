Imports System.Drawing
Imports FVIL.Data
Imports FVIL.Data.Pattern
Imports FVIL.FPM2

''' <summary>
''' Plays the calling program of the dialog: reads the image file named by the first argument, makes
''' a pattern of the whole image, shows the dialog in mask mode and then in pattern mode, and prints
''' what it hands back.
''' </summary>
Module Program

    <STAThread>
    Sub Main(args As String())

        Dim image As CFviImage = ReadImage(args(0))
        Dim pattern As New CFviPattern
        pattern.MakePattern(image, New CFviRectangle(0, 0, image.Width - 1, image.Height - 1), New CFviPoint(0, 0))

        Dim mask As New FPM2.Form_PTNDISPLAY
        mask.Set_pattern(pattern)
        mask.Mode_Mask()
        mask.ShowDialog()
        Console.WriteLine("mask: {0} Mask pixels, {1} Essential pixels", Count(pattern, MaskBit.Mask), Count(pattern, MaskBit.Essential))

        Dim template As New CFviFPM2Template(pattern)
        Dim view As New FPM2.Form_PTNDISPLAY
        view.Set_pattern(pattern)
        view.Set_template(template)
        view.Mode_Pattern()
        view.ShowDialog()
        Console.WriteLine("template: {0} feature edges", template.GetFeatureEdges().Count)

    End Sub

    Function ReadImage(path As String) As CFviImage

        Using bitmap As New Bitmap(path)
            Dim image As New CFviImage(bitmap.Width, bitmap.Height)
            For y As Integer = 0 To image.Height - 1
                For x As Integer = 0 To image.Width - 1
                    Dim c As Color = bitmap.GetPixel(x, y)
                    image(x, y) = CByte((CInt(c.R) + c.G + c.B) \ 3)
                Next
            Next
            Return image
        End Using

    End Function

    Function Count(pattern As CFviPattern, bit As MaskBit) As Integer

        Dim n As Integer = 0
        For y As Integer = 0 To pattern.Height - 1
            For x As Integer = 0 To pattern.Width - 1
                If (pattern.GetMask(x, y) And bit) <> 0 Then n += 1
            Next
        Next
        Return n

    End Function

End Module
