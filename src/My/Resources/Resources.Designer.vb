Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BrasaDex.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property aftersavewhistles() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("aftersavewhistles", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property aftersavewhistlesone() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("aftersavewhistlesone", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property boardhitfive() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("boardhitfive", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property boardhitfour() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("boardhitfour", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Boardhitone() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Boardhitone", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property boardhitthree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("boardhitthree", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property boardhittwo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("boardhittwo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Buzzer() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Buzzer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property centericepreview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("centericepreview", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property faceoff() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("faceoff", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property fightend() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("fightend", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property fightstart() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("fightstart", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gameBG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gameBG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gloveandwhistle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("gloveandwhistle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property hitfour() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hitfour", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property hitone() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hitone", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property hitthree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hitthree", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property hittwo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hittwo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property hitwhistle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("hitwhistle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property homegoal() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("homegoal", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Intro_BG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Intro_BG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property jammingit() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("jammingit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Lastnames() As String
            Get
                Return ResourceManager.GetString("Lastnames", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property malefirstnames() As String
            Get
                Return ResourceManager.GetString("malefirstnames", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property manywhistles() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("manywhistles", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property net() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("net", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property oneseclongwhistle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("oneseclongwhistle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property outboardwhistle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("outboardwhistle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property outstickwhistle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("outstickwhistle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property padsave() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("padsave", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property passfive() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("passfive", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property passfour() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("passfour", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property passone() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("passone", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property passseven() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("passseven", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property passsix() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("passsix", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property passthree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("passthree", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property passtwo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("passtwo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property pipeblast() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("pipeblast", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property reddice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reddice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property roadgoal() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("roadgoal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property saveandwhistle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("saveandwhistle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property savetoboards() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("savetoboards", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property savetostick() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("savetostick", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property shotfive() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("shotfive", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property shotfour() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("shotfour", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property shotone() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("shotone", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property shotsix() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("shotsix", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property shotthree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("shotthree", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property shottwo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("shottwo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Shotwide() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Shotwide", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property skatefive() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("skatefive", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property skatefour() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("skatefour", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property skateone() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("skateone", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property skateooh() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("skateooh", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property skatesix() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("skatesix", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property skatethree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("skatethree", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property skatetwo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("skatetwo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property slapshotone() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("slapshotone", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property slapshottwp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("slapshottwp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property stickbattle() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("stickbattle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property stickbattlethree() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("stickbattlethree", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property stickbattletwo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("stickbattletwo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property stickboards() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("stickboards", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property whistlelong() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("whistlelong", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property whistleshort() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("whistleshort", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property whitedice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("whitedice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property XEGlogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("XEGlogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property yellowdice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yellowdice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
