' Designer-generated part of the main form, declaring its menu items, file-system watchers and
' control arrays, plus a field and two user32 imports for registered window messages and the
' foreground window.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.ServiceProcess
Imports System.Threading
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuCheckForUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents fswaXPhone As System.IO.FileSystemWatcher
    Friend WithEvents fswiXPhone As System.IO.FileSystemWatcher

    Private PicStnlst() As PictureBox
    Private lblStnLst() As Label
    Private lblConnLst() As Label
    ''' <summary>
    ''' Holds the id that RegisterWindowMessage returns; Windows returns zero when registration
    ''' fails.
    ''' </summary>
    Private g_QueryCanceLAutoPlay As UInt32
    ''' <summary>
    ''' Unicode with the W alias marshals the name as UTF-16, and the same name gives the same id in
    ''' every process.
    ''' </summary>
    Private Declare Unicode Function RegisterWindowMessage Lib "user32.dll" Alias "RegisterWindowMessageW" (ByVal lpString As String) As UInt32
    ''' <summary>
    ''' May return IntPtr.Zero when no window is in the foreground.
    ''' </summary>
    Private Declare Function GetForegroundWindow Lib "user32.dll" () As IntPtr
End Class
