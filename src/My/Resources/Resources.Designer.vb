Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PRIM.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_1_PRIM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_1-PRIM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_10_PDG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_10-PDG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_2_PMUT3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_2-PMUT3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_3_PGCG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_3-PGCG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_4_PCS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_4-PCS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_5_PDMT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_5-PDMT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_6_PMT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_6-PMT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_7_PDT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_7-PDT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_8_PEGG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_8-PEGG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_9_PDF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_9-PDF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b2_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b2_bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_1_PRIM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_1-PRIM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_10_PDG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_10-PDG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_2_PMUT3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_2-PMUT3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_3_PGCG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_3-PGCG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_4_PCS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_4-PCS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_5_PDMT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_5-PDMT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_6_PMT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_6-PMT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_7_PDT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_7-PDT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_8_PEGG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_8-PEGG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_9_PDF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_9-PDF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a1b3_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1b3_bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_1_PDG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_1-PDG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_10_PMT2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_10-PMT2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_11_PCS100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_11-PCS100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_12_PCS50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_12-PCS50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_13_PGCG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_13-PGCG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_14_PMUT3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_14-PMUT3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_15_PRIM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_15-PRIM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_2_PDF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_2-PDF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_3_PGT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_3-PGT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_4_PRM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_4-PRM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_5_PEGG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_5-PEGG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_6_PDMTA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_6-PDMTA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_7_PDMTC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_7-PDMTC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_8_PDT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_8-PDT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b2_9_PMT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b2_9-PMT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_1_PDG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_1-PDG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_10_PMT2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_10-PMT2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_11_PCS100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_11-PCS100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_12_PCS50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_12-PCS50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_13_PGCG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_13-PGCG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_14_PMUT3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_14-PMUT3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_15_PRIM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_15-PRIM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_2_PDF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_2-PDF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_3_PGT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_3-PGT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_4_PRM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_4-PRM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_5_PEGG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_5-PEGG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_6_PDMTA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_6-PDMTA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_7_PDMTC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_7-PDMTC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_8_PDT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_8-PDT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property a2b3_9_PMT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2b3_9-PMT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("active", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("inactive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ralrolin_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ralrolin_white", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGs8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGs8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PRIM_BGsm8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRIM_BGsm8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
