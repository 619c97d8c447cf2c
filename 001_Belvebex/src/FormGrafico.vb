''' <summary>
''' Column chart of a report's chart table: one column per row of dt, in the table's sort order,
''' CampoX under the column and CampoY as its height.
''' </summary>
Public Class FormGrafico
    Inherits Form

    ''' <summary>
    ''' dt, CampoX and CampoY must be set before Show, because Load reads them once to build Pontos.
    ''' </summary>
    Public dt As DataTable
    Public CampoX As String
    Public CampoY As String
    Private ReadOnly Pontos As New List(Of KeyValuePair(Of String, Double))

    Public Sub New()
        ClientSize = New Size(800, 500)
        BackColor = Color.White
        DoubleBuffered = True
        ResizeRedraw = True
        Text = "Gráfico"
    End Sub

    Private Sub FormGrafico_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Walks DefaultView, so the bars follow the view's Sort. A null CampoY value makes CDbl
        ' throw.
        For Each linha As DataRowView In dt.DefaultView
            Dim x As String = If(TypeOf linha(CampoX) Is Date, CDate(linha(CampoX)).ToShortDateString, linha(CampoX).ToString)
            Pontos.Add(New KeyValuePair(Of String, Double)(x, CDbl(linha(CampoY))))
        Next
        Text = "Gráfico - " & CampoY & " por " & CampoX
    End Sub

    Private Sub FormGrafico_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        If Pontos.Count = 0 Then Exit Sub
        Dim area As New Rectangle(60, 30, ClientSize.Width - 80, ClientSize.Height - 90)
        ' The 0.01 floor keeps the divisor positive when every value is zero or negative. Negative
        ' values draw as zero-height columns.
        Dim maximo As Double = Math.Max(Pontos.Max(Function(p) p.Value), 0.01)
        Dim largura As Single = CSng(area.Width / Pontos.Count)
        e.Graphics.DrawLine(Pens.Black, area.Left, area.Bottom, area.Right, area.Bottom)
        For i As Integer = 0 To Pontos.Count - 1
            Dim altura As Single = CSng(Math.Max(0, Pontos(i).Value) / maximo * area.Height)
            ' Each column fills 70% of its slot with 15% margins. An 800-wide client area gives a
            ' 720-wide plot, so 8 points give 90-pixel slots and 63-pixel columns starting 13.5
            ' pixels into each slot.
            Dim coluna As New RectangleF(area.Left + i * largura + largura * 0.15F, area.Bottom - altura, largura * 0.7F, altura)
            e.Graphics.FillRectangle(Brushes.SteelBlue, coluna)
            e.Graphics.DrawString(Pontos(i).Value.ToString("N2"), Font, Brushes.Black, coluna.Left, coluna.Top - Font.Height)
            e.Graphics.DrawString(Pontos(i).Key, Font, Brushes.Black, New RectangleF(coluna.Left, area.Bottom + 4, largura, 40))
        Next
    End Sub
End Class
