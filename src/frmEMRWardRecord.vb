Option Explicit On

Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Security.Permissions
Imports ComPublic
Imports ComPublic.IPublicMainBy
Imports ComPublic.IPublicMainSchedule
Imports ComPublic.clsPublic
Imports ComPublic.clsPublicPatientBatchInfo

Partial Public Class frmEMRWardRecord
    Implements IPublicMainBy, IPublicMainSchedule
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord
    Public SAUP As String
    Structure GanhoRec
        Dim CryptNo, SifrNo(), ACRead As String
    End Structure
    ''' <summary>
    ''' Implements IPublicMainSchedule, so code that holds this form only through that interface can
    ''' set or read this date.
    ''' </summary>
    Public Property Schedule As Date Implements IPublicMainSchedule.Schedule
    ''' <summary>
    ''' Hanbang and Weibgu fulfil IPublicMainBy, so their names and types must stay matched to that
    ''' interface.
    ''' </summary>
    Public Property Hanbang As Boolean Implements IPublicMainBy.Hanbang
    Public Property Weibgu As String Implements IPublicMainBy.Weibgu
    Public Gan As GanhoRec
    Public EMRSIGN As Integer
    Public EMRSignFile As String
    Private frmNsDRG As frmNsDRG
    Public frmNurseRecord As frmNurseRecords  '2022
    Public frmInsulinData As frmInsulinData '2022
    Public frmNuresCode As frmNurseCode

End Class
