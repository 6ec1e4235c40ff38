Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
''' <summary>
''' The date picker user control: a text box for the date and a required check on it, which shows
''' in the page's validation summary.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class usercontrols_tssipldatepicker_ascx
    Inherits System.Web.UI.UserControl

    Protected WithEvents uxDate As TextBox
    Protected WithEvents uxvReqDate As RequiredFieldValidator

    ''' <summary>
    ''' Reads and writes the inner text box directly, so it works only after FrameworkInitialize has
    ''' built uxDate; before that the field is Nothing.
    ''' </summary>
    Public Property Text() As String
        Get
            Return uxDate.Text
        End Get
        Set(ByVal value As String)
            uxDate.Text = value
        End Set
    End Property

    Public Property ErrorMessage() As String
        Get
            Return uxvReqDate.ErrorMessage
        End Get
        Set(ByVal value As String)
            uxvReqDate.ErrorMessage = value
        End Set
    End Property

    ''' <summary>
    ''' Maps onto the validator's Enabled flag, which the build method sets False, so the required
    ''' check stays off unless a page sets this to True.
    ''' </summary>
    Public Property RequiredField() As Boolean
        Get
            Return uxvReqDate.Enabled
        End Get
        Set(ByVal value As Boolean)
            uxvReqDate.Enabled = value
        End Set
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControluxDate() As TextBox
        Dim box As New TextBox()
        Me.uxDate = box
        ' The skin is applied before the ID, CSS class and width are set, so those explicit
        ' settings win over any stylesheet-theme values.
        box.ApplyStyleSheetSkin(Me.Page)
        box.ID = "uxDate"
        box.CssClass = "input"
        box.Width = New Unit(145, UnitType.Pixel)
        Return box
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControluxvReqDate() As RequiredFieldValidator
        Dim validator As New RequiredFieldValidator()
        Me.uxvReqDate = validator
        validator.ApplyStyleSheetSkin(Me.Page)
        validator.ID = "uxvReqDate"
        ' Names the text box by the ID set in __BuildControluxDate, so renaming either one means
        ' changing the other.
        validator.ControlToValidate = "uxDate"
        ' With Display None the validator renders no message of its own, and its text reaches the
        ' user only through the page's validation summary.
        validator.Display = ValidatorDisplay.None
        validator.Enabled = False
        Return validator
    End Function

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Dim parser As IParserAccessor = Me
        parser.AddParsedSubObject(Me.__BuildControluxDate())
        parser.AddParsedSubObject(Me.__BuildControluxvReqDate())
    End Sub

End Class
End Namespace
