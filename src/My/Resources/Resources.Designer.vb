Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("HeartlandMystery.Resources", GetType(Resources).Assembly)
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
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _Continue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Continue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property board() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("board", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property boarddata() As String
            Get
                Return ResourceManager.GetString("boarddata", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_horse_harley() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_horse_harley", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_horse_paint() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_horse_paint", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_horse_pegasus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_horse_pegasus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_horse_phoenix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_horse_phoenix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_horse_spartan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_horse_spartan", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_horse_sugarfoot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_horse_sugarfoot", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_person_amy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_person_amy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_person_georgie() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_person_georgie", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_person_jack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_person_jack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_person_lou() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_person_lou", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_person_tim() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_person_tim", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_person_ty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_person_ty", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_briar_ridge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_briar_ridge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_chicken_coop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_chicken_coop", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_heartland_ranch_house() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_heartland_ranch_house", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_lou_peters_house() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_lou_peters_house", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_maggies_diner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_maggies_diner", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_the_barn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_the_barn", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_the_loft() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_the_loft", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_the_vet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_the_vet", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property card_place_training_pen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_place_training_pen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice15", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice45() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice45", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice53() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice53", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice56() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice56", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dice62() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dice62", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gamecover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gamecover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HeartlandMystery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HeartlandMystery", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewGame() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewGame", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_briar_ridge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_briar_ridge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_briar_ridge_data() As String
            Get
                Return ResourceManager.GetString("place_briar_ridge_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_chicken_coop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_chicken_coop", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_chicken_coop_data() As String
            Get
                Return ResourceManager.GetString("place_chicken_coop_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_heartland_ranch_house() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_heartland_ranch_house", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_heartland_ranch_house_data() As String
            Get
                Return ResourceManager.GetString("place_heartland_ranch_house_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_lou_peters_house() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_lou_peters_house", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_lou_peters_house_data() As String
            Get
                Return ResourceManager.GetString("place_lou_peters_house_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_maggies_diner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_maggies_diner", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_maggies_diner_data() As String
            Get
                Return ResourceManager.GetString("place_maggies_diner_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_middle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_middle", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_middle_data() As String
            Get
                Return ResourceManager.GetString("place_middle_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_the_barn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_the_barn", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_the_barn_data() As String
            Get
                Return ResourceManager.GetString("place_the_barn_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_the_loft() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_the_loft", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_the_loft_data() As String
            Get
                Return ResourceManager.GetString("place_the_loft_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_the_vet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_the_vet", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_the_vet_data() As String
            Get
                Return ResourceManager.GetString("place_the_vet_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property place_training_pen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("place_training_pen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property place_training_pen_data() As String
            Get
                Return ResourceManager.GetString("place_training_pen_data", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property small_amy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_amy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property small_georgie() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_georgie", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property small_jack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_jack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property small_lou() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_lou", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property small_tim() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_tim", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property small_ty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("small_ty", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property X() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("X", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
