Namespace My

    ''' <summary>
    ''' Keeps My.Settings in user.config in the user's application data folder, under MemoPad
    ''' (~/.config/MemoPad under Mono, or $XDG_CONFIG_HOME/MemoPad). Mono's own settings provider
    ''' does not write the values back, so the settings would not survive a restart there.
    ''' Each value is stored as the invariant string of its type; Reset deletes the file and puts
    ''' the defaults back into the values in use.
    ''' </summary>
    Friend Class MySettingsProvider
        Inherits System.Configuration.SettingsProvider
        Implements System.Configuration.IApplicationSettingsProvider

        ''' <summary>
        ''' This property is not used to build the path; FileName names the MemoPad folder on its
        ''' own.
        ''' </summary>
        Public Overrides Property ApplicationName As String = "MemoPad"

        ' The values handed out last; Reset sets them back to their defaults.
        Private Values As System.Configuration.SettingsPropertyValueCollection

        ''' <summary>
        ''' The path is worked out again on each read, so Load, SetPropertyValues and Reset all use
        ''' the same file.
        ''' </summary>
        Private Shared ReadOnly Property FileName As String
            Get
                Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "MemoPad", "user.config")
            End Get
        End Property

        Public Overrides Sub Initialize(ByVal name As String, ByVal config As System.Collections.Specialized.NameValueCollection)
            ' ProviderBase.Initialize throws on a null name, so a null name is replaced with the
            ' class name before the call.
            MyBase.Initialize(If(name, "MySettingsProvider"), config)
        End Sub

        ''' <summary>
        ''' A missing file gives an empty dictionary, so every property keeps its default.
        ''' Descendants finds setting elements at any depth. A repeated name keeps the value that
        ''' comes last in the file.
        ''' </summary>
        Private Shared Function Load() As Dictionary(Of String, String)
            Dim Stored As New Dictionary(Of String, String)
            If IO.File.Exists(FileName) Then
                For Each Setting As XElement In XDocument.Load(FileName).Descendants("setting")
                    ' Setting.Value joins all the text inside the element, which here is the text
                    ' of its single value child.
                    Stored(Setting.@name) = Setting.Value
                Next
            End If
            Return Stored
        End Function

        ''' <summary>
        ''' The converter follows the property's type. For example, an Integer setting stored as
        ''' "30" reads back as 30, and a Boolean setting round-trips as "True" or "False".
        ''' </summary>
        Private Shared Function Converter(ByVal Prop As System.Configuration.SettingsProperty) As ComponentModel.TypeConverter
            Return ComponentModel.TypeDescriptor.GetConverter(Prop.PropertyType)
        End Function

        ''' <summary>
        ''' The collection is kept in Values so that Reset can later push defaults into the same
        ''' objects the caller holds. A property with no stored entry is left unset, so the
        ''' framework supplies its default.
        ''' </summary>
        Public Overrides Function GetPropertyValues(ByVal context As System.Configuration.SettingsContext, ByVal collection As System.Configuration.SettingsPropertyCollection) As System.Configuration.SettingsPropertyValueCollection
            Dim Stored As Dictionary(Of String, String) = Load()
            Values = New System.Configuration.SettingsPropertyValueCollection
            For Each Prop As System.Configuration.SettingsProperty In collection
                Dim Value As New System.Configuration.SettingsPropertyValue(Prop)
                If Stored.ContainsKey(Prop.Name) Then
                    Value.PropertyValue = Converter(Prop).ConvertFromInvariantString(Stored(Prop.Name))
                    ' Setting PropertyValue marks the value dirty, so this clears the flag;
                    ' otherwise a value just loaded would look changed.
                    Value.IsDirty = False
                End If
                Values.Add(Value)
            Next
            Return Values
        End Function

        ''' <summary>
        ''' The file is read first and the new values are merged into it, so entries not in this
        ''' collection survive. The whole file is then rewritten.
        ''' </summary>
        Public Overrides Sub SetPropertyValues(ByVal context As System.Configuration.SettingsContext, ByVal collection As System.Configuration.SettingsPropertyValueCollection)
            Dim Stored As Dictionary(Of String, String) = Load()
            For Each Value As System.Configuration.SettingsPropertyValue In collection
                Stored(Value.Name) = Converter(Value.Property).ConvertToInvariantString(Value.PropertyValue)
            Next
            ' This creates the MemoPad folder on the first save and does nothing when it already
            ' exists.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FileName))
            ' The section is named after the settings group. The written layout is
            ' configuration/userSettings/group/setting/value, which Load reads back through
            ' Descendants.
            Dim Section As New XElement(context("GroupName").ToString)
            For Each Pair As KeyValuePair(Of String, String) In Stored
                Section.Add(New XElement("setting", New XAttribute("name", Pair.Key), New XAttribute("serializeAs", "String"), New XElement("value", Pair.Value)))
            Next
            Call New XDocument(New XElement("configuration", New XElement("userSettings", Section))).Save(FileName)
        End Sub

        Public Sub Reset(ByVal context As System.Configuration.SettingsContext) Implements System.Configuration.IApplicationSettingsProvider.Reset
            ' File.Delete does not throw when the file is already gone.
            IO.File.Delete(FileName)
            ' Values is set only after GetPropertyValues has run; before that, only the file is
            ' removed.
            If Values IsNot Nothing Then
                For Each Value As System.Configuration.SettingsPropertyValue In Values
                    Value.PropertyValue = Converter(Value.Property).ConvertFromInvariantString(CStr(Value.Property.DefaultValue))
                Next
            End If
        End Sub

        ''' <summary>
        ''' There are no earlier versions' settings to carry over, so Upgrade does nothing and
        ''' GetPreviousVersion returns Nothing.
        ''' </summary>
        Public Sub Upgrade(ByVal context As System.Configuration.SettingsContext, ByVal properties As System.Configuration.SettingsPropertyCollection) Implements System.Configuration.IApplicationSettingsProvider.Upgrade
        End Sub

        Public Function GetPreviousVersion(ByVal context As System.Configuration.SettingsContext, ByVal [property] As System.Configuration.SettingsProperty) As System.Configuration.SettingsPropertyValue Implements System.Configuration.IApplicationSettingsProvider.GetPreviousVersion
            Return Nothing
        End Function
    End Class
End Namespace
