Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BELVEBEX.Resources", GetType(Resources).Assembly)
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
        Friend ReadOnly Property B79() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("B79", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EEP_Logo_8() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("EEP_Logo_8", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EEP_Logo_9() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("EEP_Logo_9", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pfeil_Oben_Aktiv() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Pfeil_Oben_Aktiv", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pfeil_Unten_Aktiv() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Pfeil_Unten_Aktiv", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ResuEx_Logo() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("ResuEx_Logo", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sym_Fehl_H() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("sym_Fehl_H", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Ampel() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Ampel", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Anhänger() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Anhänger", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Anschl() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Anschl", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Bau() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Bau", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_BaUebl() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_BaUebl", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Bäume() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Bäume", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sym_Katalog_Bildausschnitt() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("sym_Katalog_Bildausschnitt", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sym_Katalog_Bildformat() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("sym_Katalog_Bildformat", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sym_Katalog_BildGruppe() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("sym_Katalog_BildGruppe", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Blumen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Blumen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Bus() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Bus", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Büsche() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Büsche", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_BW() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_BW", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Dienstfahrz() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Dienstfahrz", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Diesel() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Diesel", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Drehsch() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Drehsch", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Elektrisch() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Elektrisch", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_FoSig() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_FoSig", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Fuhrwerk() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Fuhrwerk", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Gewässer() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Gewässer", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Gleise() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Gleise", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_GlObj() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_GlObj", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_GlObj1() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_GlObj1", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Gras() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Gras", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sym_Katalog_GruppeLöschen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("sym_Katalog_GruppeLöschen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Güter() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Güter", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_GWagen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_GWagen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_HaStelll() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_HaStelll", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_HTafel() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_HTafel", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Bahnhof() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Bahnhof", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Brücken() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Brücken", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Fabrik() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Fabrik", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Fahrz() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Fahrz", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Garten() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Garten", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Hafen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Hafen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Haus() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Haus", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Hochhaus() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Hochhaus", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Indust() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Indust", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Kaufhaus() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Kaufhaus", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Kran() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Kran", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Ladegut() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Ladegut", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Lager() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Lager", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Luftfahrt() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Luftfahrt", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Masten() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Masten", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Schiffahrt() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Schiffahrt", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Schilder() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Schilder", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Schuppen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Schuppen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Sehens() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Sehens", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_SigTaf() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_SigTaf", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Verkehr() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Verkehr", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_VerkZeichen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_VerkZeichen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Werbung() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Werbung", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Zaun() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Zaun", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Im_Zubehör() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Im_Zubehör", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Immobilien() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Immobilien", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Kaktus() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Kaktus", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Landschaft() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Landschaft", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Landw() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Landw", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_LiSig() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_LiSig", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_LKW() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_LKW", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Luftverkehr() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Luftverkehr", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Maschinen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Maschinen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Menschen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Menschen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Millitär() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Millitär", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Minus() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Minus", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Notdienst() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Notdienst", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Ob_Schotter() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Ob_Schotter", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Ob_Standard() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Ob_Standard", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Öffnen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Öffnen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_PC() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_PC", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_PKW() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_PKW", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Plus() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Plus", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_PWagen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_PWagen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_RollMat() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_RollMat", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_SBahn() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_SBahn", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sym_Katalog_Schließen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("sym_Katalog_Schließen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Sommer() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Sommer", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Sonst() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Sonst", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_StartSigl() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_StartSigl", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_StrabSig() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_StrabSig", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Straße() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Straße", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Tender() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Tender", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Terra() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Terra", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Tiere() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Tiere", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Tunnel() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Tunnel", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_TWagen() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_TWagen", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sym_Katalog_UserMod() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("sym_Katalog_UserMod", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_WaWege() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_WaWege", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_Winter() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_Winter", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_WinterBäume() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_WinterBäume", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Katalog_WinterBüsche() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Katalog_WinterBüsche", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Oberfl() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Oberfl", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Ordner() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Ordner", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Port() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Port", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sym_Signal() As System.Drawing.Bitmap
            Get
                Dim objectValue As Object = Global.BELVEBEX.My.Resources.Resources.ResourceManager.GetObject("Sym_Signal", resourceCulture)
                Return CType(objectValue,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
