' Declares the shared working state that the form's other members read and write, plus the
' designer-managed controls and five background workers. Option Strict Off permits late binding
' and implicit narrowing conversions in this part of the class, while Option Explicit On still
' requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' None of these fields has an initializer, so the strings start as Nothing rather than empty,
    ''' the Doubles start at 0 and the Booleans start at False until other code assigns them.
    ''' </summary>
    Private SignArr As String
    Private NatalArr As String
    Private TodayArr As String
    Private DegreeDiff As Double
    Private strAspect As String
    Private OffExact As Double
    Private AboveLine As Boolean
    Private nDay As Short
    Private nLine As Short
    Private strTPlanet As String
    Private strNPlanet As String
    Private AccurateTime As Boolean
    Private strAccuracy As String
    Private MiddleLine As Short
    ''' <summary>
    ''' These counters are Short, which holds -32768 to 32767, so under VB's default overflow
    ''' checking an increment past 32767 raises an OverflowException.
    ''' </summary>
    Private GoodCount As Short
    Private BadCount As Short
    Private PreviousDayCount As Short
    Private PreviousDayWasABeak As Boolean
    Private BeakDate As String
    Private DisplayAspect As String
    Private txtBody As String
    Private InputFile As String
    Private Century As String
    Private CharDate As String
    Private StopRun As Boolean

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, and assigning a new control to one
    ''' of these fields moves those subscriptions to the new instance.
    ''' </summary>
    Friend WithEvents lblCloseGroupBox As System.Windows.Forms.Label
    Friend WithEvents btnOK2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each worker's DoWork runs off the UI thread, so controls on this form should be updated from
    ''' ProgressChanged, RunWorkerCompleted or an Invoke call, not from DoWork itself.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker5 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmdProgressions As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblYour As System.Windows.Forms.Label
    Friend WithEvents btnSaveCustom As System.Windows.Forms.Button
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents lblAdd As System.Windows.Forms.Label

End Class
