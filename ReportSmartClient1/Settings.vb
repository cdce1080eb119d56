'''<summary>
'''The program's settings: the connection strings of the Northwind and AdventureWorks databases, read
'''from the applicationSettings section of the program's config (App.config).
'''</summary>
Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    ''' <summary>
    ''' Synchronized wraps the single shared instance so that reads from several threads are
    ''' serialized; Default hands out this same wrapped object.
    ''' </summary>
    Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings()),Settings)
    
    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property
    
    <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
     Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
    Public ReadOnly Property NorthwindConnectionString() As String
        Get
            ' ApplicationSettingsBase looks values up by property name, so the key must match the
            ' property's name; being application-scoped, the value has no setter and is not
            ' written back by Save.
            Return CType(Me("NorthwindConnectionString"),String)
        End Get
    End Property
    
    <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
     Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
    Public ReadOnly Property AdventureWorksConnectionString() As String
        Get
            Return CType(Me("AdventureWorksConnectionString"),String)
        End Get
    End Property
End Class
