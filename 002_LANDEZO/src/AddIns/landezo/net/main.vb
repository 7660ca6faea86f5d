' Holds the designer-side part of a DevExpress ribbon main form: disposal of its component
' container, the control fields, and form-level state. The WithEvents control fields let Handles
' clauses elsewhere in the class bind event handlers to these controls. The plugin arrays, flags
' and strings are only declared here, so they start as Nothing or False until other code in the
' class assigns them.
Imports System.Text
Imports System.Threading
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports AddIns.Interfaces
Imports XmlSettings
Imports NLog
Imports System.ComponentModel

Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class main
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Die Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on explicit disposal, not from a finalizer, and only
            ' if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents, assigning a new control to one of these fields moves its
    ''' Handles-bound handlers to the new instance.
    ''' </summary>
    Friend WithEvents _btnSelectNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCover As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCoverArtAddins As System.Windows.Forms.ComboBox
    Friend WithEvents btnTagsRun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbTagChars As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents barLeft As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar3 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents barRight As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar4 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents _groupLevel As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnTrackAssist As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    Friend WithEvents _groupVolume As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents chkUseSameFolder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BackstageViewControl1 As DevExpress.XtraBars.Ribbon.BackstageViewControl
    Friend WithEvents BackstageViewClientControl1 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewTabItem1 As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents _ribExtension As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents _lblServer As DevExpress.XtraBars.BarStaticItem

    ''' <summary>
    ''' As a Const, this value is fixed at compile time and can be read without an instance, as
    ''' main.ReleaseType.
    ''' </summary>
    Public Const ReleaseType As String = "final"

    ''' <summary>
    ''' A class-level Dim is Private, and these arrays stay Nothing until assigned, so reading
    ''' Length first would throw.
    ''' </summary>
    Dim Plugins As PluginServices.AvailablePlugin()
    Dim PrePlugins As PluginServices.AvailablePlugin()
    Dim PostPlugins As PluginServices.AvailablePlugin()
    Dim LanAddins As PluginServices.AvailablePlugin()
    Dim CoverAddins As PluginServices.AvailablePlugin()
    Dim GUIPlugins As PluginServices.AvailablePlugin()
    Public ExitCall As Boolean
    Private objHost As IHost
    ''' <summary>
    ''' Only code inside this class can raise this event, and raising it with no subscribers does
    ''' nothing.
    ''' </summary>
    Public Event LanguageChanged As LanguageChangedEventHandler

    ''' <summary>
    ''' Private by default, and False until set.
    ''' </summary>
    Dim flgCancel As Boolean
    Public strTagFile As String
    Public isAbout As Boolean
    Public isSetting As Boolean

    Public fileinfoString As String

End Class
End Namespace
