' Declares the main window's controls as Friend WithEvents fields of a partial Form class, so
' handlers elsewhere in the class can attach to their events with Handles clauses. The fields fall
' into groups: category commands offered both in a drop-down button and a context menu, a work
' list with one column per time unit, a statistics panel with a second list using the same units,
' task commands again split between a drop-down and a context menu, and language and help
' drop-downs. Option Strict On makes every conversion between these control types explicit.
Option Explicit On
Option Strict On
Imports System.IO.IOException
Imports System.IO.Path
Imports System.Math

Imports System.Threading

Imports TSSFL
Imports TSSFL.Drawing
Imports TSSFL.IO
Imports TSSFL.Math
Imports TSSFL.TText
Imports TSSFL.UIControl

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Variables"
#Region "Etc"

#Region "Windows Form Designer generated code"
    Friend WithEvents tv As TreeView
    Friend WithEvents tsddbCategories As ToolStripDropDownButton
    ''' <summary>
    ''' These category items and the ones suffixed 2 under cmsTV match one to one as add, edit and
    ''' delete, so a change to one set has a counterpart in the other.
    ''' </summary>
    Friend WithEvents tsmiAddCate As ToolStripMenuItem
    Friend WithEvents tsmiEditCate As ToolStripMenuItem
    Friend WithEvents tsmiDelCate As ToolStripMenuItem
    Friend WithEvents cmsTV As ContextMenuStrip
    Friend WithEvents tsmiAddCate2 As ToolStripMenuItem
    Friend WithEvents tsmiEditCate2 As ToolStripMenuItem
    Friend WithEvents tsmiDelCate2 As ToolStripMenuItem
    Friend WithEvents tlv As TListView
    Friend WithEvents chWork As ColumnHeader
    Friend WithEvents chStatus As ColumnHeader
    Friend WithEvents chBegan As ColumnHeader
    Friend WithEvents chFinished As ColumnHeader
    ''' <summary>
    ''' Years through seconds each get their own column, so a duration is spread across seven
    ''' headers rather than shown as one value.
    ''' </summary>
    Friend WithEvents chYears As ColumnHeader
    Friend WithEvents chMonths As ColumnHeader
    Friend WithEvents chWeeks As ColumnHeader
    Friend WithEvents chDays As ColumnHeader
    Friend WithEvents chHours As ColumnHeader
    Friend WithEvents chMinutes As ColumnHeader
    Friend WithEvents chSeconds As ColumnHeader
    Friend WithEvents chCate As ColumnHeader
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents pStatistics As Panel
    Friend WithEvents tlvS As TListView
    ''' <summary>
    ''' chItem labels each statistics row, and the chS columns repeat the seven time units of the
    ''' work list.
    ''' </summary>
    Friend WithEvents chItem As ColumnHeader
    Friend WithEvents chSYears As ColumnHeader
    Friend WithEvents chSMonths As ColumnHeader
    Friend WithEvents chSWeeks As ColumnHeader
    Friend WithEvents chSDays As ColumnHeader
    Friend WithEvents chSHours As ColumnHeader
    Friend WithEvents chSMinutes As ColumnHeader
    Friend WithEvents chSSeconds As ColumnHeader
    Friend WithEvents lStatistics As Label
    Friend WithEvents scRight As SplitContainer
    Friend WithEvents tsddbTasks As ToolStripDropDownButton
    Friend WithEvents tsmiAddTask As ToolStripMenuItem
    Friend WithEvents tsmiEditTask As ToolStripMenuItem
    Friend WithEvents tsmiDelTask As ToolStripMenuItem
    Friend WithEvents cmsTLV As ContextMenuStrip
    Friend WithEvents tsmiAddTask2 As ToolStripMenuItem
    Friend WithEvents tsmiEditTask2 As ToolStripMenuItem
    Friend WithEvents tsmiDelTask2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    ''' <summary>
    ''' Pause, continue and stop appear both here and, without the suffix, among the tsddbTasks
    ''' items.
    ''' </summary>
    Friend WithEvents tsmiPause2 As ToolStripMenuItem
    Friend WithEvents tsmiContinue2 As ToolStripMenuItem
    Friend WithEvents tsmiStop2 As ToolStripMenuItem
    Friend WithEvents tsmiTCopy2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents tsmiPause As ToolStripMenuItem
    Friend WithEvents tsmiContinue As ToolStripMenuItem
    Friend WithEvents tsmiStop As ToolStripMenuItem
    Friend WithEvents tsddbLang As ToolStripDropDownButton
    Friend WithEvents tsddbHelp As ToolStripDropDownButton
    Friend WithEvents tsmiHelp As ToolStripMenuItem
    Friend WithEvents tsmiHVT As ToolStripMenuItem
    Friend WithEvents tsmiSupport As ToolStripMenuItem
    Friend WithEvents tsmiODL As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tsmiHome As ToolStripMenuItem
    Friend WithEvents tsmiCHome As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents tsmiHTrans As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    ''' <summary>
    ''' Because WithEvents fields rewire their handlers on assignment, replacing any of these
    ''' controls at run time moves the Handles bindings to the new instance.
    ''' </summary>
    Friend WithEvents tsc As ToolStripContainer
#End Region
#End Region
#End Region
End Class
