' Stand-in for the Crystal Reports Windows Forms viewer. It lays out no report: when it paints,
' it writes the report's name, the data source it was connected to and its selection formula.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Control

        Private objIzvor As Object
        Private booStablo As Boolean = True

        Public Property ActiveViewIndex As Integer
        Public Property BorderStyle As BorderStyle
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Property ReportSource As Object
            Get
                Return objIzvor
            End Get
            Set(ByVal value As Object)
                objIzvor = value
                Invalidate()
            End Set
        End Property

        Public Property DisplayGroupTree As Boolean
            Get
                Return booStablo
            End Get
            Set(ByVal value As Boolean)
                booStablo = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The lines drawn for the current report (read at paint time, as the forms set the formula last).</summary>
        Private ReadOnly Property Lines As String()
            Get
                Dim rpt As ReportClass = TryCast(objIzvor, ReportClass)
                If rpt Is Nothing Then Return New String() {}
                Return New String() {"Report: " & rpt.ResourceName, _
                                     "Data source: " & rpt.DataSourceConnections(0).ServerName, _
                                     "Selection formula: " & rpt.RecordSelectionFormula}
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.Clear(Color.White)
            If BorderStyle <> BorderStyle.None Then e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            Dim y As Integer = 10
            For Each red As String In Lines
                e.Graphics.DrawString(red, Font, Brushes.Black, 10, y)
                y += Font.Height + 6
            Next
        End Sub
    End Class

End Namespace
