' Stand-in: replaces the runtime's settings provider, whose Save loses the values under Mono
' (every string setting is written empty, or nothing is written). It keeps My.Settings' user-scoped
' values in one file in the user's local application-data folder and reads them back.
Imports System.Configuration
Imports System.Xml.Linq

Namespace My
    <SettingsProvider(GetType(MySettingsProvider))>
    Partial Friend NotInheritable Class MySettings
    End Class

    Friend Class MySettingsProvider
        Inherits SettingsProvider

        Private Shared ReadOnly FilePath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ADIME", "user.settings.xml")

        Public Overrides Property ApplicationName As String = "ADIME"

        ' The runtime passes no name.
        Public Overrides Sub Initialize(name As String, config As Specialized.NameValueCollection)
            MyBase.Initialize(If(name, NameOf(MySettingsProvider)), config)
        End Sub

        ' A setting that the file does not hold keeps its DefaultSettingValue.
        Public Overrides Function GetPropertyValues(context As SettingsContext, properties As SettingsPropertyCollection) As SettingsPropertyValueCollection
            Dim stored As New Dictionary(Of String, String)
            If IO.File.Exists(FilePath) Then
                For Each s In XElement.Load(FilePath).Elements("setting")
                    stored(s.@name) = s.Value
                Next
            End If
            Dim values As New SettingsPropertyValueCollection
            For Each p As SettingsProperty In properties
                Dim v As New SettingsPropertyValue(p)
                If stored.ContainsKey(p.Name) Then v.SerializedValue = stored(p.Name)
                values.Add(v)
            Next
            Return values
        End Function

        ' Writes PropertyValue, because under Mono a setting never read has an empty SerializedValue.
        Public Overrides Sub SetPropertyValues(context As SettingsContext, values As SettingsPropertyValueCollection)
            Dim root As New XElement("settings")
            For Each v As SettingsPropertyValue In values
                If v.Property.Attributes(GetType(UserScopedSettingAttribute)) Is Nothing Then Continue For
                Dim text = ComponentModel.TypeDescriptor.GetConverter(v.Property.PropertyType).ConvertToInvariantString(v.PropertyValue)
                root.Add(New XElement("setting", New XAttribute("name", v.Name), text))
            Next
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath))
            root.Save(FilePath)
        End Sub
    End Class
End Namespace
