Imports System.Configuration

Namespace My

    <SettingsProvider(GetType(DefaultsKeptSettingsProvider))>
    Partial Friend NotInheritable Class MySettings
    End Class

    ''' <summary>
    ''' The usual local file settings provider, mended where Mono's loses settings: a setting still
    ''' at its built-in default is not written (Mono's would write it as an empty value, which reads
    ''' back as Color.Empty, 0 or an empty font instead of the default), and the backup is read back.
    ''' </summary>
    Friend Class DefaultsKeptSettingsProvider
        Inherits LocalFileSettingsProvider

        Public Overrides Function GetPropertyValues(ByVal context As SettingsContext, ByVal properties As SettingsPropertyCollection) As SettingsPropertyValueCollection
            Dim values As SettingsPropertyValueCollection = MyBase.GetPropertyValues(context, properties)
            ' Mono writes an Object setting (the backup) as the XML of the string it holds, then reads
            ' that XML back as an Object and gets Nothing: read it as the string it is. Only such a
            ' setting is looked at, since reading a value not stored would turn it into an empty one.
            For Each value As SettingsPropertyValue In values
                If value.Property.PropertyType Is GetType(Object) Then
                    Dim stored As String = TryCast(value.SerializedValue, String)
                    If stored IsNot Nothing AndAlso stored.Trim().StartsWith("<string") Then
                        value.PropertyValue = New Xml.Serialization.XmlSerializer(GetType(String)).Deserialize(New IO.StringReader(stored.Trim()))
                    End If
                End If
            Next
            Return values
        End Function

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
