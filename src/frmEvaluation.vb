''' <summary>
''' The evaluation dialog shown at start; tests dismiss it through its accept button.
''' </summary>
Public Class frmEvaluation

End Class
