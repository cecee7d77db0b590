' Keeps the pop-up's caption in step with five judgement controls: on load and whenever any of
' them is set, their values are copied into a five-slot window of AnalysisItems starting at
' AnalysisIndex and scored by the deal template. The OK image swaps between normal and hover
' pictures and closes the form with an OK result.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Namespace MinoNix
Partial Public Class clsJudgementPopUp
	Public StartUp As Boolean
    ''' <summary>
    ''' Indexes run 0 to 15, so AnalysisIndex must not exceed 11.
    ''' </summary>
    Public AnalysisItems(15) As Integer
    Public AnalysisIndex As Integer

    Private Sub RefreshTitle()

        Dim curr_analysisvalue As Double

        AnalysisItems(AnalysisIndex) = CInt(jdg1.JudgementValue)
        AnalysisItems(AnalysisIndex + 1) = CInt(jdg2.JudgementValue)
        AnalysisItems(AnalysisIndex + 2) = CInt(jdg3.JudgementValue)
        AnalysisItems(AnalysisIndex + 3) = CInt(jdg4.JudgementValue)
        AnalysisItems(AnalysisIndex + 4) = CInt(jdg5.JudgementValue)

        ' Scores only the slots just written, for example 5 to 9 when AnalysisIndex is 5.
        curr_analysisvalue = common.g.Deal_Template.AnalysisValue(AnalysisItems, AnalysisIndex, AnalysisIndex + 4)

        Me.CaptionText = common.g.JudgementDescription(CInt(curr_analysisvalue))

        Refresh()

    End Sub


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

	Private Sub OK_Normal_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Normal.MouseEnter
		Me.OK_Hover.Visible = True
		Me.OK_Normal.Visible = False
	End Sub

	''' <summary>
	''' Leave is handled on the hover image because the hidden normal image receives no mouse
	''' events.
	''' </summary>
	Private Sub OK_Hover_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Hover.MouseLeave
		Me.OK_Hover.Visible = False
		Me.OK_Normal.Visible = True
	End Sub

	Private Sub OK_Hover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Hover.Click, OK_Normal.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

    Private Sub clsJudgementPopUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshTitle()
    End Sub

    Private Sub jdg1_JudgementSet(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles jdg1.JudgementSet, jdg2.JudgementSet, jdg3.JudgementSet, jdg4.JudgementSet, jdg5.JudgementSet
        RefreshTitle()
    End Sub
End Class
End Namespace
