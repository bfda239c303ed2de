Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TP4Resources.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property _AND() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AND", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property AFG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AFG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ALB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ALB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ALG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ALG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ANG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ANG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ANT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ANT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ARG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ARG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ARM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ARM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ARU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ARU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ASA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ASA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property AUS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AUS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property AUT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AUT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property AZE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AZE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BAH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BAH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BAN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BAN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BAR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BAR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BDI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BDI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BEL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BEL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BEN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BHU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BHU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BIH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BIH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BIZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BIZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BLR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BLR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BOL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BOL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BOT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BRA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BRA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BRN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BRN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BRU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BRU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BUL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BUL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BUR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BUR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CAF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CAF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CAM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CAM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CAN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CAN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CAY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CAY", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CGO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CGO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CHA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CHA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CHI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CHI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CHN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CHN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CHN2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CHN2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CIV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CIV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CMR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CMR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property COD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("COD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property COK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("COK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property COL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("COL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property COM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("COM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CPV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CPV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CRC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CRC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CRO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CRO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CUB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CUB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CYP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CYP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CZE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CZE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DEN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DJI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DJI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DMA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DMA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DOM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DOM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ECU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ECU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property EGY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EGY", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ENG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ENG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ERI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ERI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ES() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ES", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ESA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ESA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ESP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ESP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property EST() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EST", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ETH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ETH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ETU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ETU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property EUR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EUR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FGT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FGT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FIJ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FIJ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FIN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FIN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FPO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FPO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FRA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FRA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FRO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FRO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GAB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GAB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GAM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GAM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GB1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GB1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GBR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GBR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GDL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GDL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GEO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GEO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GEQ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GEQ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GHA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GHA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GRE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GRE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GRN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GRN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GUA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GUA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GUI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GUI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GUM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GUM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GUY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GUY", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HAI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HAI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HKG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HKG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HON() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HON", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HUN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HUN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IMN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property INA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("INA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IND() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IND", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IRI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IRI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IRL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IRL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IRQ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IRQ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ISL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ISR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ISV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ISV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ITA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ITA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IVB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IVB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property JAM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JAM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property JOR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JOR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property JPN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JPN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KAZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KAZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KEN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KGZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KGZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KIR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KIR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KOR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KOR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KOS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KOS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KSA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KSA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KUW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KUW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LAT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LBA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LBA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LBR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LBR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LCA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LCA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LES() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LES", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LIE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LIE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LTU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LTU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LUX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LUX", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MAC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MAC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MAD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MAD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MAR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MAR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MAS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MAS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MAW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MAW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MDA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MDA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MDV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MDV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MEX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MEX", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MGL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MGL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MHL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MHL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MKD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MKD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MLI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MLI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MLT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MLT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MNE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MNE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MON() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MON", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MOZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MOZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MRI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MRI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MRN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MRN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MTN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MTN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MYA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MYA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NAM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NAM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NCA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NCA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NCD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NCD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NED() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NED", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NEP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NEP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NGR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NGR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NIG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NIG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NIR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NIR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NOR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NOR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NRU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NRU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NZL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NZL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property OMA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OMA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PAK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PAN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PAR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PAR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PHI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PHI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PLE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PLE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PLW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PLW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PNG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PNG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property POL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("POL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property POR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("POR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PRK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PRK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PUR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PUR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property QAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QAT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ROU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ROU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RSA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RSA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RTA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RTA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RTU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RTU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RUS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RUS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RWA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RWA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SAM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SAM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SCO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SCO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SEN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SEY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SEY", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SGP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SGP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SKN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SKN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SLE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SLE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SLO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SLO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SMR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SMR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SOL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SOL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SOM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SOM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SRB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SRI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SSD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SSD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SUD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SUD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SUI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SUI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SUR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SUR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SVK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SVK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SWE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SWE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SWZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SWZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SYR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SYR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TAN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TAN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TGA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TGA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property THA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("THA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TJK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TJK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TKM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TKM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TLS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TLS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TOG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TPE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TPE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TTO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TTO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TUN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TUN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TUR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TUR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TUV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TUV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property UAE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UAE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property UGA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UGA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property UKR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UKR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property URU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("URU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property USA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("USA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property USSR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("USSR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property UZB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UZB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property VAN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VAN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property VEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VEN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property VIE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VIE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property VIN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VIN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property WT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property WTF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WTF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property YEM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YEM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ZAM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZAM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ZIM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZIM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
