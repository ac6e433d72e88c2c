Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Windows.Forms
Imports FVIL.Data
Imports FVIL.Forms
Imports FVIL.GDI

''' <summary>
''' Shows the dialog as its caller does and acts on its controls from inside its modal loop.
''' </summary>
Module Dialogs

    ''' <summary>Shows the form modally, runs act once its modal loop runs (at every showing), then makes sure it closes.</summary>
    Sub Show(form As Form, act As Action)

        Dim failure As ExceptionDispatchInfo = Nothing
        Dim timer As New Timer With {.Interval = 1}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Try
                                       act()
                                   Catch ex As Exception
                                       failure = ExceptionDispatchInfo.Capture(ex)
                                   End Try
                                   form.Close()
                               End Sub
        timer.Start()
        form.ShowDialog()
        If failure IsNot Nothing Then failure.Throw()

    End Sub

    Function Find(Of T As Control)(parent As Control, name As String) As T

        Return CType(parent.Controls.Find(name, True).Single(), T)

    End Function

    ''' <summary>Presses and releases the left button on the view at a point of it.</summary>
    Sub Click(view As Control, x As Integer, y As Integer)

        For Each evt As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(evt, BindingFlags.NonPublic Or BindingFlags.Instance) _
                .Invoke(view, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        Next

    End Sub

    ''' <summary>10x6, dark above row 3: its feature edges are x 1 to 8 on rows 2 and 3, at 90 degrees.</summary>
    Function StepPattern() As CFviPattern

        Dim image As New CFviImage(10, 6)
        For y As Integer = 3 To 5
            For x As Integer = 0 To 9
                image(x, y) = 200
            Next
        Next
        Dim pattern As New CFviPattern
        pattern.MakePattern(image, New CFviRectangle(0, 0, 9, 5), New CFviPoint(0, 0))
        Return pattern

    End Function

    Function Figures(view As CFviImageView) As CFviGdiPoint()

        Return view.Display.Overlays.SelectMany(Function(o) o.Figures).Cast(Of CFviGdiPoint)().ToArray()

    End Function

End Module
