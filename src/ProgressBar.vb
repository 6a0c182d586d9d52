''' <summary>
''' Empty class declaration that adds no members of its own.
''' </summary>
Public Class ProgressBar

End Class
