' Declares this class's shared state (a user record, signature values and references to related
' objects) and implements the IPublicMainBy and IPublicMainSchedule contracts, two of whose
' properties get defaults here.
Option Explicit On

Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Security.Permissions
Imports ComPublic
Imports ComPublic.clsPublic
Imports ComPublic.clsPublicPatientBatchInfo

Partial Public Class frmEMRWardRecord
    Implements IPublicMainBy, IPublicMainSchedule
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord
    Public SAUP As String
    ''' <summary>
    ''' Starts False until a caller sets it through IPublicMainBy.
    ''' </summary>
    Public Property Hanbang As Boolean = False Implements IPublicMainBy.Hanbang
    ''' <summary>
    ''' Holds text, so its default is the string "1", not a number.
    ''' </summary>
    Public Property Weibgu As String = "1" Implements IPublicMainBy.Weibgu
    Public Gan As GanhoRec
    Public EMRSIGN As Integer
    Public EMRSignFile As String
    ''' <summary>
    ''' This is the only private reference, so only this class can reach it.
    ''' </summary>
    Private frmNsDRG As ComPublic.frmNsDRG
    Public frmNurseRecord As frmNurseRecords  '2022
    Public frmInsulinData As frmInsulinData '2022
    Public frmNuresCode As frmNurseCode

End Class
