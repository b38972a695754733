''' <summary>
''' Shown while subtitles are read and drives are listed; the callers move ProgressBar1 and close
''' it.
''' </summary>
Public Class dlgLoading

End Class
