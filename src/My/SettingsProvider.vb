Imports System.Configuration

Namespace My

    <SettingsProvider(GetType(DefaultsKeptSettingsProvider))>
    Partial Friend NotInheritable Class MySettings
    End Class

    ''' <summary>
    ''' The usual local file settings provider, except that a setting still at its built-in default
    ''' is not written. Mono's provider would write it as an empty value, which reads back as
    ''' Color.Empty, 0 or an empty font instead of the default.
    ''' </summary>
    Friend Class DefaultsKeptSettingsProvider
        Inherits LocalFileSettingsProvider

        Public Overrides Sub SetPropertyValues(ByVal context As SettingsContext, ByVal values As SettingsPropertyValueCollection)
            Dim changed As New SettingsPropertyValueCollection
            For Each value As SettingsPropertyValue In values
                ' Reading the value first tells a setting that was never stored nor set, which is
                ' then at its default.
                Dim current As Object = value.PropertyValue
                If Not value.UsingDefaultValue Then changed.Add(value)
            Next
            MyBase.SetPropertyValues(context, changed)
        End Sub
    End Class
End Namespace
