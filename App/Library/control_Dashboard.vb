' Summarises three opportunity pipelines (leads, developing, completed) into cached revenue sums
' and item counts, and shows them in a panel title and five bar controls. Completed opportunities
' are further split into won and lost by their state. The Update_*_Totals methods read the
' pipelines into the cached fields. Refresh_Display then only combines and draws those cached
' values. The pipeline fields must be assigned before any update runs.
Option Explicit On 
Option Strict On

Imports MinoNix.common

Namespace MinoNix
Public Class control_Dashboard

    ''' <summary>
    ''' Read by the Update_*_Totals methods for Revenue and Opportunities, so each must be set
    ''' before those methods are called.
    ''' </summary>
    Public Leads As cls_Pipeline
    Public Developing As cls_Pipeline
    Public Completed As cls_Pipeline

    ''' <summary>
    ''' Cached per-stage values; the total is rebuilt only from leads, developing and completed, so
    ''' won and lost are parts of completed, not extra to it.
    ''' </summary>
    Private myRevenue_Total As Double
    Private myRevenue_Leads As Double
    Private myRevenue_Developing As Double
    Private myRevenue_Completed As Double
    Private myRevenue_Won As Double
    Private myRevenue_Lost As Double

    Private myCount_Total As Long
    Private myCount_Leads As Long
    Private myCount_Developing As Long
    Private myCount_Completed As Long
    Private myCount_Won As Long
    Private myCount_Lost As Long

    Private myIsRevenue As Boolean = True
    Public Property Is_Revenue() As Boolean
        Get
            Return myIsRevenue
        End Get
        Set(ByVal Value As Boolean)
            myIsRevenue = Value
            ' Redraws at once, switching the bars between revenue and counts without re-reading
            ' the pipelines.
            Refresh_Display()
        End Set
    End Property
    Public Sub Initialize_Totals()
        Update_Lead_Totals()
        Update_Developing_Totals()
        Update_Completed_Totals()
        Refresh_Display()
    End Sub
    ''' <summary>
    ''' Works only from cached fields, so pipeline changes show only after the matching
    ''' Update_*_Totals call.
    ''' </summary>
    Public Sub Refresh_Display()
        myRevenue_Total = _
            myRevenue_Leads + _
            myRevenue_Developing + _
            myRevenue_Completed

        myCount_Total = _
            myCount_Leads + _
            myCount_Developing + _
            myCount_Completed

        ' Shown in both modes; e.g. revenues 1000, 500 and 250 with counts 3, 2 and 1 give a
        ' currency amount of 1750, no decimals, "in 6 items".
        ExpandablePanel.TitleText = FormatCurrency(myRevenue_Total, 0) & " in " & myCount_Total.ToString() & " items"

        If myIsRevenue Then
            ' Every bar, won and lost included, is scaled against the same grand total; the last
            ' argument marks revenue mode.
            Control_Bar_Leads.Set_Information("Leads", myRevenue_Total, myRevenue_Leads, True)
            Control_Bar_Developing.Set_Information("Developing", myRevenue_Total, myRevenue_Developing, True)
            Control_Bar_Completed.Set_Information("Completed", myRevenue_Total, myRevenue_Completed, True)
            Control_Bar_Won.Set_Information("Won", myRevenue_Total, myRevenue_Won, True)
            Control_Bar_Lost.Set_Information("Lost", myRevenue_Total, myRevenue_Lost, True)
        Else
            Control_Bar_Leads.Set_Information("Leads", myCount_Total, myCount_Leads, False)
            Control_Bar_Developing.Set_Information("Developing", myCount_Total, myCount_Developing, False)
            Control_Bar_Completed.Set_Information("Completed", myCount_Total, myCount_Completed, False)
            Control_Bar_Won.Set_Information("Won", myCount_Total, myCount_Won, False)
            Control_Bar_Lost.Set_Information("Lost", myCount_Total, myCount_Lost, False)
        End If
    End Sub
    Public Sub Update_Lead_Totals()
        myRevenue_Leads = CType(Leads.Revenue, Double)
        myCount_Leads = Leads.Opportunities.Count()
    End Sub
    Public Sub Update_Developing_Totals()
        myRevenue_Developing = CType(Developing.Revenue, Double)
        myCount_Developing = Developing.Opportunities.Count()
    End Sub
    Public Sub Update_Completed_Totals()
        myRevenue_Completed = CType(Completed.Revenue, Double)
        myCount_Completed = Completed.Opportunities.Count()

        ' Reset first so repeated calls do not add to earlier sums.
        myCount_Won = 0
        myCount_Lost = 0
        myRevenue_Won = 0
        myRevenue_Lost = 0
        ' Values are cast to cls_Opportunity; ones in neither the Won nor the Lost state stay in
        ' the completed totals only.
        Dim myEnumerator As System.Collections.IDictionaryEnumerator = Completed.Opportunities.GetEnumerator()
        While myEnumerator.MoveNext()
            myOpp = CType(myEnumerator.Value, cls_Opportunity)
            If myOpp.State = cls_Opportunity.OpportunityState.Won Then
                myRevenue_Won += CType(myOpp.Revenue, Double)
                myCount_Won += 1
            ElseIf myOpp.State = cls_Opportunity.OpportunityState.Lost Then
                myRevenue_Lost += CType(myOpp.Revenue, Double)
                myCount_Lost += 1
            End If
        End While
    End Sub
    Private myOpp As cls_Opportunity

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub rbtn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Re-reads all three pipelines, then redraws.
        Initialize_Totals()
    End Sub

    Private Sub chk_Revenue_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs)
        Refresh_Display()
    End Sub

    Private Sub control_Dashboard_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Redraws on resize from cached totals only.
        Refresh_Display()
    End Sub

End Class
End Namespace
