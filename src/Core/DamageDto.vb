Imports System.Collections.Generic

Namespace Cylaza.Mediware.CAS.Core

    ' A damage entry as the page hands it to PharmacyStoreBLL. Numbers travel as the page's text.
    Public Class DamageDto
        ''' <summary>
        ''' Filled by the database on insert through RETURNING; deleteDamageEntry uses it to find
        ''' the entry.
        ''' </summary>
        Public Property DMC_SLNO As String
        ''' <summary>
        ''' SaveDamageEntry checks this number for duplicates; GetSlNo proposes the next one as the
        ''' largest plus one.
        ''' </summary>
        Public Property DM_NO As String
        Public Property DMD_DATE As DateTime
        Public Property DMC_DESCRIPTION As String
        ''' <summary>
        ''' CDec parses this on save; empty or blank text is stored as NULL.
        ''' </summary>
        Public Property DMN_AMOUNT As String
        ''' <summary>
        ''' deleteDamageEntry writes this as the cancel flag, and only to entries whose flag is not
        ''' 'Y'.
        ''' </summary>
        Public Property DMC_CANCEL As String
        Public Property ST_CODE As String
        Public Property MH_CODE As String
        Public Property US_CODE As String
        ''' <summary>
        ''' Must not be Nothing when saving. Items marked Removed are skipped, and cancelling reads
        ''' the reason from the first item only.
        ''' </summary>
        Public Property DamageItem As List(Of DamageItemDto)
    End Class

    ' One item batch of a damage entry.
    Public Class DamageItemDto
        Public Property DMC_SLNO As String
        Public Property DM_NO As String
        Public Property DMD_DATE As DateTime
        Public Property DMC_CANCEL As String
        Public Property ST_CODE As String
        Public Property MH_CODE As String
        Public Property US_CODE As String
        Public Property IT_CODE As String
        Public Property ITC_BATCHNO As String
        Public Property ITC_SLNO As String
        Public Property ITC_DOCNO As String
        Public Property ITC_DOCTYPE As String
        Public Property ITD_DOCDT As DateTime
        Public Property ITD_EXPDATE As DateTime
        Public Property ITC_PURTYPE As String
        ''' <summary>
        ''' On save this is subtracted from the batch's stock; if the batch holds less, the whole
        ''' save fails.
        ''' </summary>
        Public Property DAN_QTY As String
        Public Property DAN_QOH As String
        Public Property DAN_AMOUNT As String
        Public Property ITN_PRATE As String
        Public Property ITN_MRP As String
        Public Property ITN_ACTMRP As String
        Public Property ITC_MRPTYPE As String
        Public Property ITN_STRIP As String
        Public Property ITN_PACK As String
        Public Property MCC_STOCKABLE As String
        Public Property MCC_BATCHRQD As String
        Public Property SU_CODE As String
        Public Property TX_CODE As String
        Public Property TXN_SALPER As String
        Public Property Saved As Boolean
        Public Property Removed As Boolean
        ''' <summary>
        ''' Only the first item's value is used, and it serves as the reason for the whole
        ''' cancellation.
        ''' </summary>
        Public Property Reason_Delete As String
    End Class
End Namespace
