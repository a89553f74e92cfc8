<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim footerDescription1 As C1.Win.C1FlexGrid.FooterDescription = New C1.Win.C1FlexGrid.FooterDescription()
    Dim aggregateDefinition1 As C1.Win.C1FlexGrid.AggregateDefinition = New C1.Win.C1FlexGrid.AggregateDefinition()
    Me.grd = New C1.Win.C1FlexGrid.C1FlexGrid()
    CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'grd
    '
    Me.grd.ColumnInfo = "10,0,0,0,0,-1,Columns:0{Name:""SumBuch"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Name:""SumNutz"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Name:""SumFin"";}" & Global.Microsoft.VisualBasic.ChrW(9)
    Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
    aggregateDefinition1.Aggregate = C1.Win.C1FlexGrid.AggregateEnum.Sum
    aggregateDefinition1.Column = 0
    footerDescription1.Aggregates.Add(aggregateDefinition1)
    Me.grd.Footers.Descriptions.Add(footerDescription1)
    Me.grd.Footers.Fixed = True
    Me.grd.Location = New System.Drawing.Point(0, 0)
    Me.grd.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
    Me.grd.Name = "grd"
    Me.grd.Rows.Count = 2
    Me.grd.Size = New System.Drawing.Size(825, 633)
    Me.grd.TabIndex = 0
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 21.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(825, 633)
    Me.Controls.Add(Me.grd)
    Me.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
    Me.Name = "Form1"
    Me.Text = "Form1"
    CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents grd As C1.Win.C1FlexGrid.C1FlexGrid
End Class
