' Holds the controls and the shared state of a query window: its coordinates, counters, search
' filters, object lists, stop and completion flags, and the handler fields that the form's query,
' search and dump logic all read and write. The constructor builds the controls before anything
' else runs. Dispose releases the component container and then the base form.
Imports System.IO
Imports System.ComponentModel
Imports AW
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until a component is added to it, which is why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause bound to them follows the field:
    ''' assigning a new control detaches the old one's handlers and attaches the new one's.
    ''' </summary>
    Friend WithEvents chkDumpShow As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents chkSafeDump As System.Windows.Forms.CheckBox
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LookupCitizenNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatus2 As System.Windows.Forms.Label
    Friend WithEvents btnBuild As System.Windows.Forms.Button
    Friend WithEvents btnErrorSearch As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditObjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteObjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyObjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Both coordinates are held as String, so any arithmetic on them needs parsing first.
    ''' </summary>
    Private str_z As String
    Private str_x As String
    Private sequence As Integer(,)
    Private object_count As Integer
    Private object_countSearch As Integer
    Private query_x As Integer
    Private query_z As Integer
    Private queryStop As Boolean
    Private queryComplete As Boolean
    Private Temp_objID As Integer
    Private sort_column As Integer
    Private sort_order As Integer
    ''' <summary>
    ''' The initializers create these lists with the form, so they start empty rather than Nothing.
    ''' aw_objects is an untyped ArrayList, so each item read from it needs a cast, while
    ''' aw_objects_all accepts only strings.
    ''' </summary>
    Public aw_objects As New System.Collections.ArrayList
    Public aw_objects_all As New System.Collections.Generic.List(Of String)
    Private aw_objects_ID As New System.Collections.Generic.List(Of Integer)
    Private search_model As String
    Private search_desc As String
    Private search_action As String
    Private search_owner As String
    Private query_all_complete As Boolean
    Private bol_QueryAll As Boolean
    Private oFileStream As System.IO.FileStream
    Private str_WorldObjCount As String
    Private CellX As String
    Private CellZ As String
    Private int_CellIterator As Integer
    Private bol_UniDisconnect As Boolean
    Private bol_resumeQuery As Boolean
    Private search_zone As Boolean
    Private search_PE As Boolean
    Private search_mover As Boolean
    Private search_camera As Boolean
    Private search_cloth As Boolean
    Private search_unknown As Boolean
    Private WorldSize As Integer
    Private error_count As Integer
    Private WorldObjCount As Integer
    Private Timeout As DateTime
    ''' <summary>
    ''' Keeping each AW.InstanceEventHandler in a field lets the same delegate instance be detached
    ''' later, since a new delegate would not match the attached one.
    ''' </summary>
    Private _EventObjectAdd As AW.InstanceEventHandler
    Private _EventObjectDelete As AW.InstanceEventHandler
    Private _EventCellObject As AW.InstanceEventHandler
    Private _EventCellBegin As AW.InstanceEventHandler
    Private _EventCellBegin5x5 As AW.InstanceEventHandler
    Private _AW_OnCallbackCellResult As AW.InstanceEventHandler
    Private _EventCellObjectAll As AW.InstanceEventHandler
    Private arr_error As New System.Collections.ArrayList
    Private ErrorSearch_SaveFile As Boolean
    Private ErrorSearch_ShowAction As Boolean
    Private ErrorSearch_ShowNames As Boolean
    Private SearchActive As Boolean

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' When disposing is False, the other managed objects may already be finalized, so only
            ' the base class cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
