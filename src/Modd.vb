''' <summary>
''' Holds two strings and a Hashtable that stays Nothing until a caller assigns one.
''' </summary>
Public Class Modd
    Public name, versione As String
    Public vec As Hashtable
End Class
