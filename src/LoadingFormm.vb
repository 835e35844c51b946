''' <summary>
''' Progress shown while an Excel export runs; the export's Timer Tick advances and hides it.
''' </summary>
Public Class LoadingFormm
End Class
