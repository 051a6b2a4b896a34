''' <summary>
''' A date: a text box, and a validator that requires it when RequiredField is set.
''' </summary>
Partial Public Class UserControls_PelraviaDatePicker
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' The entered date lives only in this text box. Text and Enabled read and write it directly,
    ''' so Text returns whatever was typed, with no parsing or format check.
    ''' </summary>
    Protected WithEvents uxDate As Global.System.Web.UI.WebControls.TextBox

    Protected WithEvents uxvDate As Global.System.Web.UI.WebControls.RequiredFieldValidator

    Public Property Text As String
        Get
            Return uxDate.Text
        End Get
        Set(ByVal value As String)
            uxDate.Text = value
        End Set
    End Property

    Public Property Enabled As Boolean
        Get
            Return uxDate.Enabled
        End Get
        Set(ByVal value As Boolean)
            uxDate.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' RequiredField and ErrorMessage act on the validator, not the text box. Setting RequiredField
    ''' to False disables the validator, so an empty date passes validation.
    ''' </summary>
    Public Property RequiredField As Boolean
        Get
            Return uxvDate.Enabled
        End Get
        Set(ByVal value As Boolean)
            uxvDate.Enabled = value
        End Set
    End Property

    Public Property ErrorMessage As String
        Get
            Return uxvDate.ErrorMessage
        End Get
        Set(ByVal value As String)
            uxvDate.ErrorMessage = value
        End Set
    End Property
End Class
