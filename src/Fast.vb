''' <summary>
''' Plain holder of twelve public string fields, each Nothing until a caller assigns it.
''' </summary>
Public Class Fast
    Public track, nmod, bestime, s0, s1, s2, v0, v1, v2, data, autor, filename As String
End Class
