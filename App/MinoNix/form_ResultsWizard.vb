Namespace MinoNix
''' <summary>
''' The dialog around control_ResultsWizard, opened from the calling screen's "Results Wizard"
''' tile. The wizard's Finish installs the edited results and closes with OK, Cancel with Cancel.
''' </summary>
Public Class form_ResultsWizard
End Class
End Namespace
