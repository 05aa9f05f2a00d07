<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMAIN
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared WithEvents so that any method with a Handles clause naming one of these menu items
    ''' receives its events, such as Click.
    ''' </summary>
    Friend WithEvents MNUSYSTEMINFORMATION As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators only draw a dividing line between neighbouring menu items and raise no events of
    ''' their own.
    ''' </summary>
    Friend WithEvents ToolStripSeparator111 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnureadquran As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNUAIA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNUQURANSEARCH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator59 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNICONNECTUS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator61 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator114 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator95 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNUASLAMIC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNUCODE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator100 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNUDOWNLOAD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Stays Nothing until assigned; once created, its GetYear, GetMonth and GetDayOfMonth read a
    ''' DateTime's Hijri date parts.
    ''' </summary>
    Private HCal As System.Globalization.HijriCalendar

    ''' <summary>
    ''' Public, so any code holding the form can read or overwrite it; it is Nothing until first
    ''' assigned.
    ''' </summary>
    Public sName1 As String
End Class
