' Declares a chart form class that adds no code of its own.
Namespace AppForms
Public Class ChartForm

End Class
End Namespace
