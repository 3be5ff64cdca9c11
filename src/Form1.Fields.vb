Imports System
Imports System.Security
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit



Imports System.IO.Compression
Imports Gold_MyMemory.workIni
Imports Gold_MyMemory.UserData
Imports System.Security.Permissions


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' The field initializer runs before InitializeComponent. The path follows the program folder,
    ''' not the working directory.
    ''' </summary>
    Dim ini As New workIni.IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    
    Private actPokusůZbývá As Integer = 7 '*** Nastavení počtu pokusů uživatelského vstupu do chráněné poznámky 
    
    Dim pcverze As String = "4.2" '*** verze programu 
    Dim oznaceniprogramu As String = "3742" '*** oznaceni programu
    Dim aktivováno As Boolean = False 'True může se  provést Aktivace softweru / False nemůže se provést aktivace
    Dim apppath As String = My.Application.Info.DirectoryPath '*** Cesta aktuální adresář
    
    'Poznámka ve výžiadku
    Private otevřenáPoznámka As String = ""
    Private neuloženéZměny As Boolean = False
    ''' <summary>
    ''' VB array bounds are upper indices, so this is a 2 by 2 array with four slots.
    ''' </summary>
    Private lokálníPoznámka(1, 1) As String 'lokalni zaloha pro zverejnení v menu (první otevřené předchozí)

    Private změnabarvy As Boolean = False 'zamezí přidaní textu do pozadí při začátku zobrazení poznámky
    Private zobrazeníVelikosti As Boolean = False

    'MŘÍÍŽ - neviditelná aktualizace v aktivním okně
    Private nwebbrowser As New WebBrowser 'neviditelná mřížka 

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on an explicit Dispose call, never from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    
End Class
