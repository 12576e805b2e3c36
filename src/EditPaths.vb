''' <summary>The paths of the recent programs, as the field Form1.rp names them.</summary>
Public Class EditPaths
End Class
