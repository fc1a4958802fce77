Namespace B

    ''' <summary>
    ''' The program's name and the address of its help site.
    ''' </summary>
    Public NotInheritable Class AppInfo

        Public Const Title As String = "SecureDelete"
        Public Const HelpSite As String = "https://www.example.com/securedelete/"

    End Class

End Namespace
