' Keeps shared module-level state and string helpers that split a dotted file name and build
' folder paths from the running assembly's location. GetPathEventi builds on GetPath, and the
' Hashtable and ArrayList fields start as Nothing.
Imports System.Reflection

Module ModuleINI
    Public regia As CRegia
    Public currentRegia As String
    Public enabledRegia As Boolean
    Public vmod As Hashtable
    Public vtrack As ArrayList

    ''' <summary>
    ''' Returns the text before the first dot; a name without a dot makes Substring throw.
    ''' </summary>
    Public Function getMod(ByVal nomefilecompleto As String) As String
        Dim pos As Integer = nomefilecompleto.IndexOf(".")
        Return nomefilecompleto.Substring(0, pos)
    End Function

    ''' <summary>
    ''' Takes the text after the first dot and drops the last four characters: "ab.cdef.txt" gives
    ''' start 3, length 11-2-5=4, so "cdef".
    ''' </summary>
    Public Function getTrack(ByVal nomefilecompleto As String) As String
        Dim pos As Integer = nomefilecompleto.IndexOf(".")
        Return nomefilecompleto.Substring(pos + 1, nomefilecompleto.Length - pos - 5)
    End Function


    Public Function GetPath() As String
        Dim xappl As String

        xappl = System.Reflection.Assembly.GetExecutingAssembly().Location
        ' Folder of the assembly, without the trailing directory separator.
        xappl = xappl.Substring(0, xappl.LastIndexOf(IO.Path.DirectorySeparatorChar))

        Return xappl
    End Function

    Public Function GetPathEventi() As String
        ' Adds the separator itself because GetPath returns the folder without a trailing one.
        Return GetPath() & "\Plugins\TVStyle\Events\"
    End Function


End Module
