Imports valrotix.shared.lm
Imports valrotix.shared.portable

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmActivate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private Components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to any of these fields moves its Handles-clause
    ''' handlers to that control.
    ''' </summary>
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ProductNameLabel As System.Windows.Forms.Label
    Friend WithEvents NetworkImage As System.Windows.Forms.PictureBox
    Friend WithEvents HelpLink As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Shadows hides the base Form.CancelButton property, so Me.CancelButton means this Button
    ''' field. Esc reaches this button only if the form's own CancelButton is set through MyBase.
    ''' </summary>
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents WizardTabs As System.Windows.Forms.TabControl
    Friend WithEvents StartTab As System.Windows.Forms.TabPage
    Friend WithEvents WebTab As System.Windows.Forms.TabPage
    Friend WithEvents SerialNumberPanel As System.Windows.Forms.Panel
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents UserTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A MaskedTextBox's Text may include literals or prompt characters, depending on
    ''' TextMaskFormat.
    ''' </summary>
    Friend WithEvents KeyTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneRadio As System.Windows.Forms.RadioButton
    Friend WithEvents EmailRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SiteRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AutoRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ActivationHintLabel As System.Windows.Forms.Label
    Friend WithEvents WebSiteLabel As System.Windows.Forms.Label
    Friend WithEvents ActivationSiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents WebHostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebActivationCodeLabel As System.Windows.Forms.Label
    Friend WithEvents WebActivationCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebLicenseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebLabel8 As System.Windows.Forms.Label
    Friend WithEvents WebLabel9 As System.Windows.Forms.Label
    Friend WithEvents WebLabel10 As System.Windows.Forms.Label
    Friend WithEvents WebLabel11 As System.Windows.Forms.Label
    Friend WithEvents WebLabel12 As System.Windows.Forms.Label
    Friend WithEvents WebLabel13 As System.Windows.Forms.Label
    Friend WithEvents WebLabel15 As System.Windows.Forms.Label
    Friend WithEvents EmailTab As System.Windows.Forms.TabPage
    Friend WithEvents SendMailLink As System.Windows.Forms.LinkLabel
    Friend WithEvents EmailAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel39 As System.Windows.Forms.Label
    Friend WithEvents EmailActivationCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLicenseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel40 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel41 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel42 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel43 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel44 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel45 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel46 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so its handlers can update controls without
    ''' Invoke.
    ''' </summary>
    Friend WithEvents StatusTimer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Dim at class level declares Private fields, which are shared only across this class's
    ''' partial parts.
    ''' </summary>
    Dim LicenseData As DataSet
    Dim LicenseUtils As clsLicUtilsExa
    Dim ActivationCode As String = ""
    Dim IsCompleted As Boolean = True
    Dim IsBusy As Boolean = False
    Dim SelectedMethod As Integer = 0

    Sub New()

        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' On the finalizer path, disposing is False and the managed components must not be
            ' touched. Components is Nothing when no container was assigned.
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            ' The base Dispose sits in Finally so the form is released even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
