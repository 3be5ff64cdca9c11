Imports ComponentFactory.Krypton.Toolkit
Imports Ionic.Zip
Imports Microsoft.WindowsAPICodePack.Shell
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports System.Threading
Imports Gold_MyMemory.mojemetody
Imports Gold_MyMemory.x

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Designer container for components that have no parent control. Edits to this
    ''' designer-generated declaration list can be overwritten when the form is regenerated in the
    ''' designer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents KryptonButton39 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel77 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel78 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel79 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonCheckButton12 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonGroup24 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    ''' <summary>
    ''' Selection is read through SelectedIndex, which is -1 when nothing is selected.
    ''' </summary>
    Friend WithEvents KryptonComboBox3 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabel105 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox

#Region "Deklarace"

    'vyvolání ini souboru
    ''' <summary>
    ''' Nothing until a jump list is created for this window. Changes made through the Windows API
    ''' Code Pack reach the taskbar only when Refresh is called, and the taskbar jump list exists
    ''' only on Windows 7 and later.
    ''' </summary>
    Dim MYjumplist As Microsoft.WindowsAPICodePack.Taskbar.JumpList
    ''' <summary>
    ''' Nothing until assigned. In VB, the = operator treats Nothing as an empty string, but calling
    ''' a String method on it throws NullReferenceException.
    ''' </summary>
    Dim CommandInputArg As String
    ''' <summary>
    ''' Starts at 0 before any printing has run.
    ''' </summary>
    Dim checkPrint As Integer


#End Region

End Class
