Namespace ASP

    ''' <summary>
    ''' The control class of ~/UserControls/PelraviaDatePicker.ascx: it builds the text box and its
    ''' validator in code.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()> Public Class usercontrols_tssipldatepicker_ascx
        Inherits Global.UserControls_PelraviaDatePicker

        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/UserControls/PelraviaDatePicker.ascx"
        End Sub

        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.uxDate = New TextBox() With {.ID = "uxDate", .CssClass = "input", .Width = New Unit(170, UnitType.Pixel)}
            Me.uxvDate = New RequiredFieldValidator() With {.ID = "uxvDate", .ControlToValidate = "uxDate", .Display = ValidatorDisplay.None, .Enabled = False}
            Dim __parser As IParserAccessor = CType(Me, IParserAccessor)
            __parser.AddParsedSubObject(Me.uxDate)
            __parser.AddParsedSubObject(Me.uxvDate)
        End Sub
    End Class
End Namespace
