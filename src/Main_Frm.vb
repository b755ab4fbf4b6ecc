' Declares the main window form's designer-held controls, namely many grid text columns and two
' buttons, plus private fields for file paths, flags, counters, index bounds and running totals.
' No methods appear here, so the fields carry no logic of their own. The Partial keyword merges
' these members with any other Partial Main_Frm declaration in the project. Importing
' WaveCall.GlobalModule lets that module's public members be used without qualification.
Imports WaveCall.GlobalModule
Imports System.Threading
Imports NationalInstruments.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main_Frm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each column visible anywhere in the assembly. WithEvents lets methods attach to
    ''' the column's events through Handles clauses, and the handler links move automatically if the
    ''' field is reassigned.
    ''' </summary>
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' As a WithEvents field, this button's Click can be bound with a Handles btSD.Click clause.
    ''' Renaming the field means updating any such clause to match.
    ''' </summary>
    Friend WithEvents btSD As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column35 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This button follows the same WithEvents rule as btSD, so any Handles clause naming
    ''' btShaChart depends on the field keeping this name.
    ''' </summary>
    Friend WithEvents btShaChart As System.Windows.Forms.Button

    ''' <summary>
    ''' A class-level Dim is Private by default, so FilePath is reachable only inside Main_Frm. Like
    ''' the other String fields here, it is Nothing until assigned.
    ''' </summary>
    Dim FilePath As String

    ''' <summary>
    ''' Boolean fields start as False, so this flag and LoadCancel read as off until code sets them.
    ''' </summary>
    Private SoundEnable As Boolean

    Private LoadCancel As Boolean

    ''' <summary>
    ''' A String field starts as Nothing rather than an empty string, so code reading it must assign
    ''' it or check for Nothing first.
    ''' </summary>
    Private MaxVectorFile As String
    ''' <summary>
    ''' Integer fields start at 0, so both index bounds read as 0 until assigned.
    ''' </summary>
    Private HistogramVectorMaxIndex As Integer
    Private HistogramVectorMinIndex As Integer

    ''' <summary>
    ''' These Double fields start at 0.0. If either one gathers a running total, it must be reset
    ''' before a new total starts.
    ''' </summary>
    Private dConvertVecSum As Double
    Private dConvertTime As Double

    ''' <summary>
    ''' RealTimeFlag starts as False, and Realtime_Interval starts at 0 until it is assigned.
    ''' </summary>
    Private RealTimeFlag As Boolean
    Private Realtime_Interval As Integer
    ''' <summary>
    ''' Both real-time String fields are Nothing until set, so a path built from them needs a guard.
    ''' </summary>
    Private RealTime_LastDir As String
    Private RealTime_LastFile As String

    ''' <summary>
    ''' These counters start at 0, and RealSaveFileName starts as Nothing.
    ''' </summary>
    Private DownloadCount As Integer
    Private RealSaveFileName As String
    Private RTCount As Integer

End Class
