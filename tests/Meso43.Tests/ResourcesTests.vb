''' <summary>
''' Checks that an embedded image resource loads as a Bitmap.
''' </summary>
Public Class ResourcesTests
    <Fact>
    Public Sub Bitmaps_load_from_the_resources()
        Assert.IsType(Of System.Drawing.Bitmap)(Global.Meso43.My.Resources.Resources.Close_2_icon_32)
    End Sub
End Class
