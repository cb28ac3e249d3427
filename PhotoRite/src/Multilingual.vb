''' <summary>
''' Looks up localized text by name from the PhotoRite.Strings resources embedded in this assembly.
''' </summary>
Module Multilingual
    Public ML_ResourceManager As New Resources.ResourceManager("PhotoRite.Strings", System.Reflection.Assembly.GetExecutingAssembly)

    Public Function GetResourcesString(ByVal name As String) As String
        ' Uses the current UI culture, and returns Nothing when no resource has this name.
        Return ML_ResourceManager.GetString(name)
    End Function

End Module
