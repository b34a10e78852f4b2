''' <summary>
''' The program's own assembly attributes, as the window title and the About dialog show them.
''' </summary>
Public Class AssemblyInfo

    Public ReadOnly Property Title() As String
        Get
            Dim TitleAttribute As Reflection.AssemblyTitleAttribute = CType(Attribute.GetCustomAttribute( _
                GetType(AssemblyInfo).Assembly, GetType(Reflection.AssemblyTitleAttribute)), Reflection.AssemblyTitleAttribute)
            Return TitleAttribute.Title
        End Get
    End Property

End Class
