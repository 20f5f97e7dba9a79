''' <summary>What the test files share: a picture's colour and raising a control's own event.</summary>
Module Helpers

    Function Colour(ByVal img As Image) As Integer
        Return CType(img, Bitmap).GetPixel(16, 16).ToArgb()
    End Function

    Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

End Module
