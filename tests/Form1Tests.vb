''' <summary>
''' Checks that showing Form1 fills its grid with 2000 data rows holding 1 to 2000 in column 0, and
''' footer row 0 sums column 0 only.
''' </summary>
Public Class Form1Tests
    Private ReadOnly Form As New Test_Flexgrid.Form1

    Public Sub New()
        Form.Show()
    End Sub

    <Fact>
    Public Sub LoadFillsRowsUnderHeader()
        Assert.Equal(2001, Form.grd.Rows.Count)
        For n = 1 To 2000
            Assert.Equal(n, Form.grd(n, 0))
        Next
    End Sub

    <Fact>
    Public Sub FooterSumsFirstColumnOnly()
        ' 1 + 2 + ... + 2000 = 2000 × 2001 / 2 = 2001000.
        Assert.Equal("2001000", Form.grd.FooterText(0, 0))
        Assert.Equal("", Form.grd.FooterText(0, 1))
    End Sub
End Class
