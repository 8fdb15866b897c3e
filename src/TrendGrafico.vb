Public Class TrendGrafico

    ''' <summary>Set by the reset button; the wizard empties the curves and clears it.</summary>
    Public ResetPremuto As Boolean = False

    Public Sub New()
        InitializeComponent()

        Me.Text = My.Resources.Grafico_TrendDiFunzionamento
        CheckBox1.Text = My.Resources.Grafico_NomeCurva1
        CheckBox2.Text = My.Resources.Grafico_NomeCurva2
        CheckBox3.Text = My.Resources.Grafico_NomeCurva3
        CheckBox4.Text = My.Resources.Grafico_NomeCurva4
    End Sub

    Private Sub TrendGrafico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wizard gives the control a new GraphPane before showing the window, so the pane is
        ' fitted to the control and given its axis titles here.
        Using g As Graphics = ZedGraph_Trend.CreateGraphics()
            ZedGraph_Trend.MasterPane.ReSize(g, ZedGraph_Trend.ClientRectangle)
        End Using
        ZedGraph_Trend.GraphPane.XAxis.Title.Text = My.Resources.Grafico_TempoAsseX
        ZedGraph_Trend.GraphPane.YAxis.Title.Text = My.Resources.Grafico_ValoreAsseY
        Autosize_grafico()
    End Sub

    ''' <summary>Rescales the axes to the points of the curves and redraws.</summary>
    Public Sub Autosize_grafico()
        ZedGraph_Trend.AxisChange()
        ZedGraph_Trend.Refresh()
    End Sub

    Private Sub ButtonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReset.Click
        ResetPremuto = True
    End Sub

End Class
