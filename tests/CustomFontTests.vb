Imports Xunit

Public Class CustomFontTests
    <Fact>
    Public Sub GetInstanceGivesTheResourceFontInTheSizeAsked()
        ' Using disposes the returned font when the checks end, including when an assertion below
        ' throws and fails the test.
        Using font As Font = VSX_Volume.CustomFont.GetInstance(12, FontStyle.Regular)
            Assert.Equal("DSEG7 Classic", font.FontFamily.Name)
            Assert.Equal(12.0F, font.Size)
        End Using
    End Sub
End Class
