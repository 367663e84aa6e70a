Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub ANA_BADGE_TYPERowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_BADGE_TYPERowChangeEvent)
    
    Public Delegate Sub ANA_CONFIGRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_CONFIGRowChangeEvent)
    
    Public Delegate Sub ANA_DBRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_DBRowChangeEvent)
    
    Public Delegate Sub ANA_DESCRI_BLOCKRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_DESCRI_BLOCKRowChangeEvent)
    
    Public Delegate Sub ANA_DESCRI_BLOCK_FLOORRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_DESCRI_BLOCK_FLOORRowChangeEvent)
    
    Public Delegate Sub ANA_EXTERNAL_UNITRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_EXTERNAL_UNITRowChangeEvent)
    
    Public Delegate Sub ANA_MEMBERRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_MEMBERRowChangeEvent)
    
    Public Delegate Sub ANA_MEMBER_TO_APTRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_MEMBER_TO_APTRowChangeEvent)
    
    Public Delegate Sub ANA_MEMBER_TYPERowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_MEMBER_TYPERowChangeEvent)
    
    Public Delegate Sub ANA_SWITCHBOARDRowChangeEventHandler(ByVal sender As Object, ByVal e As ANA_SWITCHBOARDRowChangeEvent)
    
    Public Delegate Sub APT_4_MEMBERRowChangeEventHandler(ByVal sender As Object, ByVal e As APT_4_MEMBERRowChangeEvent)
    
    Public Delegate Sub ASS_BADGE_FUNCTIONRowChangeEventHandler(ByVal sender As Object, ByVal e As ASS_BADGE_FUNCTIONRowChangeEvent)
    
    Public Delegate Sub ASS_MEMBER_APTRowChangeEventHandler(ByVal sender As Object, ByVal e As ASS_MEMBER_APTRowChangeEvent)
    
    Public Delegate Sub ASS_MEMBER_BADGERowChangeEventHandler(ByVal sender As Object, ByVal e As ASS_MEMBER_BADGERowChangeEvent)
    
    Public Delegate Sub DATA_BADGERowChangeEventHandler(ByVal sender As Object, ByVal e As DATA_BADGERowChangeEvent)
    
End Class
