Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class expensesClassificationCodes

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.expensesClassificationCodes", GetType(expensesClassificationCodes).Assembly)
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
            Set
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property E3_000() As String
            Get
                Return ResourceManager.GetString("E3_000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_101() As String
            Get
                Return ResourceManager.GetString("E3_101", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_102_001() As String
            Get
                Return ResourceManager.GetString("E3_102_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_102_002() As String
            Get
                Return ResourceManager.GetString("E3_102_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_102_003() As String
            Get
                Return ResourceManager.GetString("E3_102_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_102_004() As String
            Get
                Return ResourceManager.GetString("E3_102_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_102_005() As String
            Get
                Return ResourceManager.GetString("E3_102_005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_102_006() As String
            Get
                Return ResourceManager.GetString("E3_102_006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_104() As String
            Get
                Return ResourceManager.GetString("E3_104", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_201() As String
            Get
                Return ResourceManager.GetString("E3_201", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_202_001() As String
            Get
                Return ResourceManager.GetString("E3_202_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_202_002() As String
            Get
                Return ResourceManager.GetString("E3_202_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_202_003() As String
            Get
                Return ResourceManager.GetString("E3_202_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_202_004() As String
            Get
                Return ResourceManager.GetString("E3_202_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_202_005() As String
            Get
                Return ResourceManager.GetString("E3_202_005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_204() As String
            Get
                Return ResourceManager.GetString("E3_204", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_207() As String
            Get
                Return ResourceManager.GetString("E3_207", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_209() As String
            Get
                Return ResourceManager.GetString("E3_209", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_301() As String
            Get
                Return ResourceManager.GetString("E3_301", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_302_001() As String
            Get
                Return ResourceManager.GetString("E3_302_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_302_002() As String
            Get
                Return ResourceManager.GetString("E3_302_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_302_003() As String
            Get
                Return ResourceManager.GetString("E3_302_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_302_004() As String
            Get
                Return ResourceManager.GetString("E3_302_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_302_005() As String
            Get
                Return ResourceManager.GetString("E3_302_005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_304() As String
            Get
                Return ResourceManager.GetString("E3_304", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_307() As String
            Get
                Return ResourceManager.GetString("E3_307", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_309() As String
            Get
                Return ResourceManager.GetString("E3_309", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_312() As String
            Get
                Return ResourceManager.GetString("E3_312", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_313_001() As String
            Get
                Return ResourceManager.GetString("E3_313_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_313_002() As String
            Get
                Return ResourceManager.GetString("E3_313_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_313_003() As String
            Get
                Return ResourceManager.GetString("E3_313_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_313_004() As String
            Get
                Return ResourceManager.GetString("E3_313_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_313_005() As String
            Get
                Return ResourceManager.GetString("E3_313_005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_315() As String
            Get
                Return ResourceManager.GetString("E3_315", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_581_001() As String
            Get
                Return ResourceManager.GetString("E3_581_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_581_002() As String
            Get
                Return ResourceManager.GetString("E3_581_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_581_003() As String
            Get
                Return ResourceManager.GetString("E3_581_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_582() As String
            Get
                Return ResourceManager.GetString("E3_582", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_583() As String
            Get
                Return ResourceManager.GetString("E3_583", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_584() As String
            Get
                Return ResourceManager.GetString("E3_584", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_001() As String
            Get
                Return ResourceManager.GetString("E3_585_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_002() As String
            Get
                Return ResourceManager.GetString("E3_585_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_003() As String
            Get
                Return ResourceManager.GetString("E3_585_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_004() As String
            Get
                Return ResourceManager.GetString("E3_585_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_005() As String
            Get
                Return ResourceManager.GetString("E3_585_005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_006() As String
            Get
                Return ResourceManager.GetString("E3_585_006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_007() As String
            Get
                Return ResourceManager.GetString("E3_585_007", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_008() As String
            Get
                Return ResourceManager.GetString("E3_585_008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_009() As String
            Get
                Return ResourceManager.GetString("E3_585_009", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_010() As String
            Get
                Return ResourceManager.GetString("E3_585_010", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_011() As String
            Get
                Return ResourceManager.GetString("E3_585_011", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_012() As String
            Get
                Return ResourceManager.GetString("E3_585_012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_013() As String
            Get
                Return ResourceManager.GetString("E3_585_013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_014() As String
            Get
                Return ResourceManager.GetString("E3_585_014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_015() As String
            Get
                Return ResourceManager.GetString("E3_585_015", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_585_016() As String
            Get
                Return ResourceManager.GetString("E3_585_016", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_586() As String
            Get
                Return ResourceManager.GetString("E3_586", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_587() As String
            Get
                Return ResourceManager.GetString("E3_587", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_588() As String
            Get
                Return ResourceManager.GetString("E3_588", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_589() As String
            Get
                Return ResourceManager.GetString("E3_589", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_001() As String
            Get
                Return ResourceManager.GetString("E3_881_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_002() As String
            Get
                Return ResourceManager.GetString("E3_881_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_003() As String
            Get
                Return ResourceManager.GetString("E3_881_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_004() As String
            Get
                Return ResourceManager.GetString("E3_881_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_882_001() As String
            Get
                Return ResourceManager.GetString("E3_882_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_882_002() As String
            Get
                Return ResourceManager.GetString("E3_882_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_882_003() As String
            Get
                Return ResourceManager.GetString("E3_882_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_882_004() As String
            Get
                Return ResourceManager.GetString("E3_882_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_883_001() As String
            Get
                Return ResourceManager.GetString("E3_883_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_883_002() As String
            Get
                Return ResourceManager.GetString("E3_883_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_883_003() As String
            Get
                Return ResourceManager.GetString("E3_883_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_883_004() As String
            Get
                Return ResourceManager.GetString("E3_883_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAT_361() As String
            Get
                Return ResourceManager.GetString("VAT_361", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAT_362() As String
            Get
                Return ResourceManager.GetString("VAT_362", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAT_363() As String
            Get
                Return ResourceManager.GetString("VAT_363", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAT_364() As String
            Get
                Return ResourceManager.GetString("VAT_364", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAT_365() As String
            Get
                Return ResourceManager.GetString("VAT_365", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAT_366() As String
            Get
                Return ResourceManager.GetString("VAT_366", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
