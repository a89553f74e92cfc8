' On load, trims the grid to its first row, then appends 2000 rows numbered 1 to 2000 in column 0.
Imports C1.Win.C1FlexGrid


Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddRows()
    End Sub

    Private Sub AddRows()
        grd.Rows.Count = 1

        Dim nI As Integer

        nI = 1
        Do While nI <= 2000
            grd.AddItem("")
            ' Only row 0 survives the trim, so the nI-th appended row sits at index nI.
            grd.Item(nI, 0) = nI

            nI = nI + 1
        Loop
    End Sub
End Class
