Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AlreRia.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property ABORT() As String
            Get
                Return ResourceManager.GetString("ABORT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Alfabetico() As String
            Get
                Return ResourceManager.GetString("Alfabetico", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Alphanumeric() As String
            Get
                Return ResourceManager.GetString("Alphanumeric", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property APARTIRE() As String
            Get
                Return ResourceManager.GetString("APARTIRE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property APP() As String
            Get
                Return ResourceManager.GetString("APP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Appartamenti() As String
            Get
                Return ResourceManager.GetString("Appartamenti", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Apt_Address() As String
            Get
                Return ResourceManager.GetString("Apt_Address", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property APTCONFIGURED() As String
            Get
                Return ResourceManager.GetString("APTCONFIGURED", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property arancione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arancione", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property areyousure() As String
            Get
                Return ResourceManager.GetString("areyousure", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ASSOCIA() As String
            Get
                Return ResourceManager.GetString("ASSOCIA", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property badge_prox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("badge_prox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BADGECONFIGURD() As String
            Get
                Return ResourceManager.GetString("BADGECONFIGURD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGEFUNCTION() As String
            Get
                Return ResourceManager.GetString("BADGEFUNCTION", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGELOGICALADDR() As String
            Get
                Return ResourceManager.GetString("BADGELOGICALADDR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGENOTASS() As String
            Get
                Return ResourceManager.GetString("BADGENOTASS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGENOTFOUND() As String
            Get
                Return ResourceManager.GetString("BADGENOTFOUND", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGENOTVALID() As String
            Get
                Return ResourceManager.GetString("BADGENOTVALID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGEPRESENTE() As String
            Get
                Return ResourceManager.GetString("BADGEPRESENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGES() As String
            Get
                Return ResourceManager.GetString("BADGES", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGESERIALNUMBER() As String
            Get
                Return ResourceManager.GetString("BADGESERIALNUMBER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BADGESYSTEMADDR() As String
            Get
                Return ResourceManager.GetString("BADGESYSTEMADDR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BigCompound() As String
            Get
                Return ResourceManager.GetString("BigCompound", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Blocco() As String
            Get
                Return ResourceManager.GetString("Blocco", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BLOCK_FLOOR_DISP() As String
            Get
                Return ResourceManager.GetString("BLOCK_FLOOR_DISP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BLOCK_FLOOR_VIEW() As String
            Get
                Return ResourceManager.GetString("BLOCK_FLOOR_VIEW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BLOCK_VIEW() As String
            Get
                Return ResourceManager.GetString("BLOCK_VIEW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BLOCKS() As String
            Get
                Return ResourceManager.GetString("BLOCKS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BLOCKS_DISP() As String
            Get
                Return ResourceManager.GetString("BLOCKS_DISP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BLOCKS_FLOORS() As String
            Get
                Return ResourceManager.GetString("BLOCKS_FLOORS", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property blu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Card() As String
            Get
                Return ResourceManager.GetString("Card", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CDP() As String
            Get
                Return ResourceManager.GetString("CDP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CDPCONFIGURED() As String
            Get
                Return ResourceManager.GetString("CDPCONFIGURED", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Centralini() As String
            Get
                Return ResourceManager.GetString("Centralini", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CMD_NEXT() As String
            Get
                Return ResourceManager.GetString("CMD_NEXT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CMD_OK() As String
            Get
                Return ResourceManager.GetString("CMD_OK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cognome() As String
            Get
                Return ResourceManager.GetString("Cognome", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property COLORE() As String
            Get
                Return ResourceManager.GetString("COLORE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property COMPOUNDTYPE() As String
            Get
                Return ResourceManager.GetString("COMPOUNDTYPE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Condominium() As String
            Get
                Return ResourceManager.GetString("Condominium", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Contatti() As String
            Get
                Return ResourceManager.GetString("Contatti", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Delete_member() As String
            Get
                Return ResourceManager.GetString("Delete_member", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Delete_oggetto() As String
            Get
                Return ResourceManager.GetString("Delete_oggetto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DELETEBADGE() As String
            Get
                Return ResourceManager.GetString("DELETEBADGE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DESCRI() As String
            Get
                Return ResourceManager.GetString("DESCRI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DESCRI_BLOCKS() As String
            Get
                Return ResourceManager.GetString("DESCRI_BLOCKS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DESCRI_BLOCKS_FLOORS() As String
            Get
                Return ResourceManager.GetString("DESCRI_BLOCKS_FLOORS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTAPT_FIELD() As String
            Get
                Return ResourceManager.GetString("ERR_NOTAPT_FIELD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTBFA_VALUE() As String
            Get
                Return ResourceManager.GetString("ERR_NOTBFA_VALUE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTBLOCK_FIELD() As String
            Get
                Return ResourceManager.GetString("ERR_NOTBLOCK_FIELD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTDESCRI_FIELD() As String
            Get
                Return ResourceManager.GetString("ERR_NOTDESCRI_FIELD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTFILE2_OPEN() As String
            Get
                Return ResourceManager.GetString("ERR_NOTFILE2_OPEN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTFILEOK() As String
            Get
                Return ResourceManager.GetString("ERR_NOTFILEOK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTFLOOR_FIELD() As String
            Get
                Return ResourceManager.GetString("ERR_NOTFLOOR_FIELD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTMEMBERNAME() As String
            Get
                Return ResourceManager.GetString("ERR_NOTMEMBERNAME", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTMEMBERSURNAME() As String
            Get
                Return ResourceManager.GetString("ERR_NOTMEMBERSURNAME", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTNEW_DB() As String
            Get
                Return ResourceManager.GetString("ERR_NOTNEW_DB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTSAVEFILE() As String
            Get
                Return ResourceManager.GetString("ERR_NOTSAVEFILE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTSYS_DB() As String
            Get
                Return ResourceManager.GetString("ERR_NOTSYS_DB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTSYSADDR_FIELD() As String
            Get
                Return ResourceManager.GetString("ERR_NOTSYSADDR_FIELD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTSYSADDR_FIELD_APT() As String
            Get
                Return ResourceManager.GetString("ERR_NOTSYSADDR_FIELD_APT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTSYSADDR_VALUE() As String
            Get
                Return ResourceManager.GetString("ERR_NOTSYSADDR_VALUE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_NOTSYSADDR_VALUE_APT() As String
            Get
                Return ResourceManager.GetString("ERR_NOTSYSADDR_VALUE_APT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_SYSADD_IS_APT() As String
            Get
                Return ResourceManager.GetString("ERR_SYSADD_IS_APT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_SYSADD_IS_CDP() As String
            Get
                Return ResourceManager.GetString("ERR_SYSADD_IS_CDP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERR_SYSADD_IS_EXT_UNIT() As String
            Get
                Return ResourceManager.GetString("ERR_SYSADD_IS_EXT_UNIT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERREXPORT() As String
            Get
                Return ResourceManager.GetString("ERREXPORT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errore_Update_DB() As String
            Get
                Return ResourceManager.GetString("Errore_Update_DB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ERRRETRY() As String
            Get
                Return ResourceManager.GetString("ERRRETRY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EXPOK() As String
            Get
                Return ResourceManager.GetString("EXPOK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EXPORT() As String
            Get
                Return ResourceManager.GetString("EXPORT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FILTERBY_SYS_ADDR() As String
            Get
                Return ResourceManager.GetString("FILTERBY_SYS_ADDR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FILTERBY_SYS_APT() As String
            Get
                Return ResourceManager.GetString("FILTERBY_SYS_APT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FINDREADR() As String
            Get
                Return ResourceManager.GetString("FINDREADR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FINOA() As String
            Get
                Return ResourceManager.GetString("FINOA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FUNCTIONBADGE1() As String
            Get
                Return ResourceManager.GetString("FUNCTIONBADGE1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FUNCTIONBADGE2() As String
            Get
                Return ResourceManager.GetString("FUNCTIONBADGE2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FUNZIONE() As String
            Get
                Return ResourceManager.GetString("FUNZIONE", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property giallo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("giallo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property grigio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grigio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GROUPBYAPT() As String
            Get
                Return ResourceManager.GetString("GROUPBYAPT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GROUPBYBOXINFO() As String
            Get
                Return ResourceManager.GetString("GROUPBYBOXINFO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GRUPPO() As String
            Get
                Return ResourceManager.GetString("GRUPPO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_COMPLESSO() As String
            Get
                Return ResourceManager.GetString("HELP_COMPLESSO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_COMPLESSO_TITLE() As String
            Get
                Return ResourceManager.GetString("HELP_COMPLESSO_TITLE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_CONDOMINIO() As String
            Get
                Return ResourceManager.GetString("HELP_CONDOMINIO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_CONDOMINIO_TITLE() As String
            Get
                Return ResourceManager.GetString("HELP_CONDOMINIO_TITLE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_MONOF() As String
            Get
                Return ResourceManager.GetString("HELP_MONOF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_MONOF_TITLE() As String
            Get
                Return ResourceManager.GetString("HELP_MONOF_TITLE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_PLURIF() As String
            Get
                Return ResourceManager.GetString("HELP_PLURIF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HELP_PLURIF_TITLE() As String
            Get
                Return ResourceManager.GetString("HELP_PLURIF_TITLE", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_APT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_APT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_BADGES() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_BADGES", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_BLOCKS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_BLOCKS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_BLOCKS_FLOORS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_BLOCKS_FLOORS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_CDP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_CDP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_MEMBER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_MEMBER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_MEMBER_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_MEMBER_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_OK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_OK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_PE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_PE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property IMG_ROOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_ROOT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property IMPOSSIBLECOMM() As String
            Get
                Return ResourceManager.GetString("IMPOSSIBLECOMM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IMPOSSIBLEREAD() As String
            Get
                Return ResourceManager.GetString("IMPOSSIBLEREAD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IMPOSSILBEOPENFILE() As String
            Get
                Return ResourceManager.GetString("IMPOSSILBEOPENFILE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ind_Logico() As String
            Get
                Return ResourceManager.GetString("Ind_Logico", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ind_SCS() As String
            Get
                Return ResourceManager.GetString("Ind_SCS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Indirizzo_Logico() As String
            Get
                Return ResourceManager.GetString("Indirizzo_Logico", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Indirizzo_SCS() As String
            Get
                Return ResourceManager.GetString("Indirizzo_SCS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Interno() As String
            Get
                Return ResourceManager.GetString("Interno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JAddCondition() As String
            Get
                Return ResourceManager.GetString("JAddCondition", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JAddConditionTooltip() As String
            Get
                Return ResourceManager.GetString("JAddConditionTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JAndNotOperator() As String
            Get
                Return ResourceManager.GetString("JAndNotOperator", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JAndOperator() As String
            Get
                Return ResourceManager.GetString("JAndOperator", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JAssertTooltip() As String
            Get
                Return ResourceManager.GetString("JAssertTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JBeginsWith() As String
            Get
                Return ResourceManager.GetString("JBeginsWith", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JBetween() As String
            Get
                Return ResourceManager.GetString("JBetween", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JCalendarTodayText() As String
            Get
                Return ResourceManager.GetString("JCalendarTodayText", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JChooseFieldText() As String
            Get
                Return ResourceManager.GetString("JChooseFieldText", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JContains() As String
            Get
                Return ResourceManager.GetString("JContains", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JDelete() As String
            Get
                Return ResourceManager.GetString("JDelete", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JEmptyConditionText() As String
            Get
                Return ResourceManager.GetString("JEmptyConditionText", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JEndsWith() As String
            Get
                Return ResourceManager.GetString("JEndsWith", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JEqual() As String
            Get
                Return ResourceManager.GetString("JEqual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JFalse() As String
            Get
                Return ResourceManager.GetString("JFalse", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JGreaterThan() As String
            Get
                Return ResourceManager.GetString("JGreaterThan", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JGreaterThanOrEqualTo() As String
            Get
                Return ResourceManager.GetString("JGreaterThanOrEqualTo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JIsEmpty() As String
            Get
                Return ResourceManager.GetString("JIsEmpty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JIsNull() As String
            Get
                Return ResourceManager.GetString("JIsNull", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JLessThan() As String
            Get
                Return ResourceManager.GetString("JLessThan", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JLessThanOrEqualTo() As String
            Get
                Return ResourceManager.GetString("JLessThanOrEqualTo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNegateTooltip() As String
            Get
                Return ResourceManager.GetString("JNegateTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNegationText() As String
            Get
                Return ResourceManager.GetString("JNegationText", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNotBetween() As String
            Get
                Return ResourceManager.GetString("JNotBetween", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNotContains() As String
            Get
                Return ResourceManager.GetString("JNotContains", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNotEqual() As String
            Get
                Return ResourceManager.GetString("JNotEqual", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNotIn() As String
            Get
                Return ResourceManager.GetString("JNotIn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNotIsEmpty() As String
            Get
                Return ResourceManager.GetString("JNotIsEmpty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JNotIsNull() As String
            Get
                Return ResourceManager.GetString("JNotIsNull", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JOINMEMEBER() As String
            Get
                Return ResourceManager.GetString("JOINMEMEBER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JOrNotOperator() As String
            Get
                Return ResourceManager.GetString("JOrNotOperator", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JOrOperator() As String
            Get
                Return ResourceManager.GetString("JOrOperator", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JRemoveConditionTooltip() As String
            Get
                Return ResourceManager.GetString("JRemoveConditionTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JShowFieldsButtonTooltip() As String
            Get
                Return ResourceManager.GetString("JShowFieldsButtonTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JTrue() As String
            Get
                Return ResourceManager.GetString("JTrue", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JXorNotOperator() As String
            Get
                Return ResourceManager.GetString("JXorNotOperator", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property JXorOperator() As String
            Get
                Return ResourceManager.GetString("JXorOperator", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LETTERA() As String
            Get
                Return ResourceManager.GetString("LETTERA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MEMBERCONFIGURD() As String
            Get
                Return ResourceManager.GetString("MEMBERCONFIGURD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MEMBERS() As String
            Get
                Return ResourceManager.GetString("MEMBERS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MEMBRO() As String
            Get
                Return ResourceManager.GetString("MEMBRO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Messaggio() As String
            Get
                Return ResourceManager.GetString("Messaggio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSGBOX_NOTADDROW() As String
            Get
                Return ResourceManager.GetString("MSGBOX_NOTADDROW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSGBOX_NOTUPDATEROW() As String
            Get
                Return ResourceManager.GetString("MSGBOX_NOTUPDATEROW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MULTI_FAMILY_APT() As String
            Get
                Return ResourceManager.GetString("MULTI_FAMILY_APT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MULTI_FAMILY_BLOCK_ALPHA() As String
            Get
                Return ResourceManager.GetString("MULTI_FAMILY_BLOCK_ALPHA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MULTI_FAMILY_BLOCK_NUM() As String
            Get
                Return ResourceManager.GetString("MULTI_FAMILY_BLOCK_NUM", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property nero() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nero", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property New_DB() As String
            Get
                Return ResourceManager.GetString("New_DB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NEW_DB_SAVE() As String
            Get
                Return ResourceManager.GetString("NEW_DB_SAVE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NEWPRJ() As String
            Get
                Return ResourceManager.GetString("NEWPRJ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NOBADGEBT() As String
            Get
                Return ResourceManager.GetString("NOBADGEBT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NODELETEALL() As String
            Get
                Return ResourceManager.GetString("NODELETEALL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nome() As String
            Get
                Return ResourceManager.GetString("Nome", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NON_RESIDENTE() As String
            Get
                Return ResourceManager.GetString("NON_RESIDENTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NOREADBADGE() As String
            Get
                Return ResourceManager.GetString("NOREADBADGE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NOREADER() As String
            Get
                Return ResourceManager.GetString("NOREADER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NOREADERFOUND() As String
            Get
                Return ResourceManager.GetString("NOREADERFOUND", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NOTFILEVER() As String
            Get
                Return ResourceManager.GetString("NOTFILEVER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Oltre_elememto() As String
            Get
                Return ResourceManager.GetString("Oltre_elememto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Onlynumeric() As String
            Get
                Return ResourceManager.GetString("Onlynumeric", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OPENCOM() As String
            Get
                Return ResourceManager.GetString("OPENCOM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OPENDIALOG() As String
            Get
                Return ResourceManager.GetString("OPENDIALOG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PE() As String
            Get
                Return ResourceManager.GetString("PE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PECONFIGURED() As String
            Get
                Return ResourceManager.GetString("PECONFIGURED", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PI_TLC() As String
            Get
                Return ResourceManager.GetString("PI_TLC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Piano() As String
            Get
                Return ResourceManager.GetString("Piano", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PRJNAME() As String
            Get
                Return ResourceManager.GetString("PRJNAME", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PRJALRERIA() As String
            Get
                Return ResourceManager.GetString("PRJALRERIA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PUBLICITEM() As String
            Get
                Return ResourceManager.GetString("PUBLICITEM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property READBLOCK() As String
            Get
                Return ResourceManager.GetString("READBLOCK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property READOK() As String
            Get
                Return ResourceManager.GetString("READOK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property REALE() As String
            Get
                Return ResourceManager.GetString("REALE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RESIDENTE() As String
            Get
                Return ResourceManager.GetString("RESIDENTE", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property rosso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rosso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SAVEAS() As String
            Get
                Return ResourceManager.GetString("SAVEAS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SAVEDIALOG() As String
            Get
                Return ResourceManager.GetString("SAVEDIALOG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SAVEPRJ() As String
            Get
                Return ResourceManager.GetString("SAVEPRJ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Selezionare_appartamento() As String
            Get
                Return ResourceManager.GetString("Selezionare_appartamento", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SERIALNUMBER() As String
            Get
                Return ResourceManager.GetString("SERIALNUMBER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SINGLE_FAMILY() As String
            Get
                Return ResourceManager.GetString("SINGLE_FAMILY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Singlefamily() As String
            Get
                Return ResourceManager.GetString("Singlefamily", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property SPALSH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SPALSH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SPLIT() As String
            Get
                Return ResourceManager.GetString("SPLIT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SPLITMEMBER() As String
            Get
                Return ResourceManager.GetString("SPLITMEMBER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SYSADDRNOTVALID() As String
            Get
                Return ResourceManager.GetString("SYSADDRNOTVALID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SYSADDRNOTVALID_APT() As String
            Get
                Return ResourceManager.GetString("SYSADDRNOTVALID_APT", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property Alreria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Alreria", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Icon.
        '</summary>
        Friend ReadOnly Property AlreRia1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("AlreRia1", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property TIPO_MEMBRO() As String
            Get
                Return ResourceManager.GetString("TIPO_MEMBRO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TIPOLOGIA() As String
            Get
                Return ResourceManager.GetString("TIPOLOGIA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Titolo() As String
            Get
                Return ResourceManager.GetString("Titolo", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_ALLMEMBERS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_ALLMEMBERS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_DELETE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_DELETE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_FILTER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_FILTER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_FILTER_TYPE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_FILTER_TYPE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_NEW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_NEW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_NEWBADGE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_NEWBADGE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_OPEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_OPEN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_PROP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_PROP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_RESET_FILTER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_RESET_FILTER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_save", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property TOOL_SELECTMEMBERS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TOOL_SELECTMEMBERS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized resource of type System.Drawing.Bitmap.
        '</summary>
        Friend ReadOnly Property verde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("verde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property VIRTUALE() As String
            Get
                Return ResourceManager.GetString("VIRTUALE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WAITFORBADGE() As String
            Get
                Return ResourceManager.GetString("WAITFORBADGE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property warning() As String
            Get
                Return ResourceManager.GetString("warning", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
