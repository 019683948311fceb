Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class Upgrade2012
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NorreLio.Obberen.Common.Database.Upgrade2012", GetType(Upgrade2012).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property Database58() As String
            Get
                Return ResourceManager.GetString("Database58", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database59() As String
            Get
                Return ResourceManager.GetString("Database59", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database60() As String
            Get
                Return ResourceManager.GetString("Database60", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database61() As String
            Get
                Return ResourceManager.GetString("Database61", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database62() As String
            Get
                Return ResourceManager.GetString("Database62", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database63() As String
            Get
                Return ResourceManager.GetString("Database63", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database64() As String
            Get
                Return ResourceManager.GetString("Database64", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database65() As String
            Get
                Return ResourceManager.GetString("Database65", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database66() As String
            Get
                Return ResourceManager.GetString("Database66", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database67() As String
            Get
                Return ResourceManager.GetString("Database67", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database68() As String
            Get
                Return ResourceManager.GetString("Database68", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database69() As String
            Get
                Return ResourceManager.GetString("Database69", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database70() As String
            Get
                Return ResourceManager.GetString("Database70", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database71() As String
            Get
                Return ResourceManager.GetString("Database71", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database72() As String
            Get
                Return ResourceManager.GetString("Database72", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database73() As String
            Get
                Return ResourceManager.GetString("Database73", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database74() As String
            Get
                Return ResourceManager.GetString("Database74", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database75() As String
            Get
                Return ResourceManager.GetString("Database75", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database76() As String
            Get
                Return ResourceManager.GetString("Database76", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database77() As String
            Get
                Return ResourceManager.GetString("Database77", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database78() As String
            Get
                Return ResourceManager.GetString("Database78", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1031() As String
            Get
                Return ResourceManager.GetString("Database1031", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1036() As String
            Get
                Return ResourceManager.GetString("Database1036", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1037() As String
            Get
                Return ResourceManager.GetString("Database1037", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1038() As String
            Get
                Return ResourceManager.GetString("Database1038", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1039() As String
            Get
                Return ResourceManager.GetString("Database1039", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1040() As String
            Get
                Return ResourceManager.GetString("Database1040", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1041() As String
            Get
                Return ResourceManager.GetString("Database1041", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1042() As String
            Get
                Return ResourceManager.GetString("Database1042", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1043() As String
            Get
                Return ResourceManager.GetString("Database1043", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1044() As String
            Get
                Return ResourceManager.GetString("Database1044", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1045() As String
            Get
                Return ResourceManager.GetString("Database1045", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1046() As String
            Get
                Return ResourceManager.GetString("Database1046", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1047() As String
            Get
                Return ResourceManager.GetString("Database1047", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1048() As String
            Get
                Return ResourceManager.GetString("Database1048", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1049() As String
            Get
                Return ResourceManager.GetString("Database1049", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1050() As String
            Get
                Return ResourceManager.GetString("Database1050", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1051() As String
            Get
                Return ResourceManager.GetString("Database1051", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1052() As String
            Get
                Return ResourceManager.GetString("Database1052", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1053() As String
            Get
                Return ResourceManager.GetString("Database1053", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1054() As String
            Get
                Return ResourceManager.GetString("Database1054", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1055() As String
            Get
                Return ResourceManager.GetString("Database1055", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1056() As String
            Get
                Return ResourceManager.GetString("Database1056", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1057() As String
            Get
                Return ResourceManager.GetString("Database1057", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1058() As String
            Get
                Return ResourceManager.GetString("Database1058", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1059() As String
            Get
                Return ResourceManager.GetString("Database1059", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1060() As String
            Get
                Return ResourceManager.GetString("Database1060", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1061() As String
            Get
                Return ResourceManager.GetString("Database1061", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1062() As String
            Get
                Return ResourceManager.GetString("Database1062", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1063() As String
            Get
                Return ResourceManager.GetString("Database1063", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1064() As String
            Get
                Return ResourceManager.GetString("Database1064", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1065() As String
            Get
                Return ResourceManager.GetString("Database1065", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1066() As String
            Get
                Return ResourceManager.GetString("Database1066", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1067() As String
            Get
                Return ResourceManager.GetString("Database1067", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1068() As String
            Get
                Return ResourceManager.GetString("Database1068", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1069() As String
            Get
                Return ResourceManager.GetString("Database1069", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1070() As String
            Get
                Return ResourceManager.GetString("Database1070", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1071() As String
            Get
                Return ResourceManager.GetString("Database1071", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1072() As String
            Get
                Return ResourceManager.GetString("Database1072", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1073() As String
            Get
                Return ResourceManager.GetString("Database1073", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1074() As String
            Get
                Return ResourceManager.GetString("Database1074", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1075() As String
            Get
                Return ResourceManager.GetString("Database1075", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1076() As String
            Get
                Return ResourceManager.GetString("Database1076", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1077() As String
            Get
                Return ResourceManager.GetString("Database1077", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1078() As String
            Get
                Return ResourceManager.GetString("Database1078", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1079() As String
            Get
                Return ResourceManager.GetString("Database1079", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1080() As String
            Get
                Return ResourceManager.GetString("Database1080", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1081() As String
            Get
                Return ResourceManager.GetString("Database1081", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1082() As String
            Get
                Return ResourceManager.GetString("Database1082", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1083() As String
            Get
                Return ResourceManager.GetString("Database1083", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1084() As String
            Get
                Return ResourceManager.GetString("Database1084", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1085() As String
            Get
                Return ResourceManager.GetString("Database1085", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1086() As String
            Get
                Return ResourceManager.GetString("Database1086", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1087() As String
            Get
                Return ResourceManager.GetString("Database1087", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1088() As String
            Get
                Return ResourceManager.GetString("Database1088", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1089() As String
            Get
                Return ResourceManager.GetString("Database1089", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1090() As String
            Get
                Return ResourceManager.GetString("Database1090", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1091() As String
            Get
                Return ResourceManager.GetString("Database1091", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1092() As String
            Get
                Return ResourceManager.GetString("Database1092", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1093() As String
            Get
                Return ResourceManager.GetString("Database1093", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1094() As String
            Get
                Return ResourceManager.GetString("Database1094", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1095() As String
            Get
                Return ResourceManager.GetString("Database1095", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1096() As String
            Get
                Return ResourceManager.GetString("Database1096", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1097() As String
            Get
                Return ResourceManager.GetString("Database1097", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1098() As String
            Get
                Return ResourceManager.GetString("Database1098", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1099() As String
            Get
                Return ResourceManager.GetString("Database1099", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1100() As String
            Get
                Return ResourceManager.GetString("Database1100", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database1101() As String
            Get
                Return ResourceManager.GetString("Database1101", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100010() As String
            Get
                Return ResourceManager.GetString("Database100010", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100011() As String
            Get
                Return ResourceManager.GetString("Database100011", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100012() As String
            Get
                Return ResourceManager.GetString("Database100012", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100013() As String
            Get
                Return ResourceManager.GetString("Database100013", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100014() As String
            Get
                Return ResourceManager.GetString("Database100014", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100015() As String
            Get
                Return ResourceManager.GetString("Database100015", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100016() As String
            Get
                Return ResourceManager.GetString("Database100016", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100017() As String
            Get
                Return ResourceManager.GetString("Database100017", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100018() As String
            Get
                Return ResourceManager.GetString("Database100018", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100019() As String
            Get
                Return ResourceManager.GetString("Database100019", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100020() As String
            Get
                Return ResourceManager.GetString("Database100020", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100021() As String
            Get
                Return ResourceManager.GetString("Database100021", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100022() As String
            Get
                Return ResourceManager.GetString("Database100022", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Database100023() As String
            Get
                Return ResourceManager.GetString("Database100023", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
