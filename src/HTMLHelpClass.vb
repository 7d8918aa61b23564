''' <summary>
''' Gives the program one process-wide help namespace string, kept in a shared field and read and
''' written through a shared property. It also resolves a help file name against the folder of the
''' running program, which it takes from the first command-line argument; an absolute name passes
''' through Path.Combine unchanged.
''' </summary>
Public Class HTMLHelpClass
    Private Shared HelpNamespaceValue As String

    Public Shared Property HelpNamespace() As String
        Get
            Return HelpNamespaceValue
        End Get
        Set(ByVal value As String)
            HelpNamespaceValue = value
        End Set
    End Property

    Public Shared Function GetLocalHelpFileName(ByVal FileName As String) As String
        ' Get the path and file name of the entry assembly
        Dim AppFileName As String = System.Environment.GetCommandLineArgs(0)
        Dim AppDirectory As String = IO.Path.GetDirectoryName(AppFileName)
        Dim LocalHelpFileName As String = IO.Path.Combine(AppDirectory, FileName)

        Return LocalHelpFileName
    End Function

End Class
