' Declares part of a Windows Forms window with its designer-created panels, labels, text boxes,
' check box and picture boxes, some form-level flags and positions, and a Win32 caret import. The
' constructor builds the controls, and disposal releases the component container before the base
' form.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Iryouhi
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents CBKisaiyouryou As CheckBox
    Friend WithEvents TBTotalB As TextBox
    Friend WithEvents lblMeisaiTitle As Label
    Friend WithEvents LBJigyosyaAddress As Label
    Friend WithEvents TBJigyosyaAddress As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label

    Dim errFlg As Boolean = False
    Dim RowPos As Integer = 0
    Dim ColPos As Integer = 0
    Public errChkFlg As Boolean = False
    Private mce As Boolean = False
    ''' <summary>
    ''' Win32 HideCaret hides the caret of the window whose handle is passed and returns False if it
    ''' fails.
    ''' </summary>
    Private Declare Function HideCaret Lib "user32.dll" (ByVal hwnd As IntPtr) As Boolean

    ''' <summary>
    ''' Until InitializeComponent runs, the WithEvents control fields are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
