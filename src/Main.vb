' Part of a Windows Forms window that builds its controls in the constructor and releases its
' component container on disposal, with fields for a timer, link label, menu items, start time and
' seconds count.
Imports System.ComponentModel
Imports Microsoft.Win32
Imports WK = Microsoft.Win32.Registry
Imports WSH = IWshRuntimeLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Main
  Inherits Form

  Private components As IContainer

  Friend WithEvents tCU As Timer
  Friend WithEvents llClsFF As LinkLabel
  Friend WithEvents tsmiCust As ToolStripMenuItem
  Friend WithEvents tsmiEdit As ToolStripMenuItem

  Private _startTime As DateTime
  Private _seconds As Long = 0L

  Public Sub New()
    InitializeComponent()
  End Sub

  <DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(disposing As Boolean)
    Try
      ' Components are released only on explicit disposal, not from finalization.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
