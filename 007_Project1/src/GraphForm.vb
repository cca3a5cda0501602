''' <summary>
''' Graph window of the Infiniium screen: draws wordVolts, the captured channel-1 waveform, point by
''' point, scaled so that the largest swing reaches the top or bottom edge.
''' </summary>
Partial Class GraphForm
    Private Sub GraphRect1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GraphRect1.Paint
        Dim Nn As Integer
        Dim points(2) As POINTAPI
        Dim g As Graphics = e.Graphics ' 描画対象を取得する
        Dim pen As New Pen(Color.Yellow, 1)
        Dim PointNum As Integer = DataNum \ 2
        Dim Scale As Double

        If PointNum < 2 Then Exit Sub
        For Nn = 0 To PointNum - 1
            Scale = Math.Max(Scale, Math.Abs(wordVolts(Nn)))
        Next
        If Scale = 0 Then Scale = 1

        '----線を引く。----
        For Nn = 0 To PointNum - 2
            points(0).x = Nn / (PointNum - 1) * GraphRect1.Width
            points(0).y = GraphRect1.Height / 2 - wordVolts(Nn) / Scale / 2 * GraphRect1.Height
            points(1).x = (Nn + 1) / (PointNum - 1) * GraphRect1.Width
            points(1).y = GraphRect1.Height / 2 - wordVolts(Nn + 1) / Scale / 2 * GraphRect1.Height
            g.DrawLine(pen, points(0).x, points(0).y, points(1).x, points(1).y)
        Next
    End Sub
End Class
