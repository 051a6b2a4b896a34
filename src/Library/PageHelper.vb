Namespace Pelravia.WebLibrary

    Public Enum eControlState
        Enable
        Disable
        Visible
        Hide
        Empty
    End Enum

    Public Class PageHelper
        ''' <summary>
        ''' Puts each control into the state: Enable and Disable set Enabled, Visible and Hide set
        ''' Visible, and Empty empties the Text of a text box or a label.
        ''' </summary>
        Public Shared Sub ResetControls(ByVal state As eControlState, ByVal ParamArray controls() As Control)
            For Each ctrl As Control In controls
                Select Case state
                    Case eControlState.Enable, eControlState.Disable
                        CType(ctrl, WebControl).Enabled = (state = eControlState.Enable)
                    Case eControlState.Visible, eControlState.Hide
                        ctrl.Visible = (state = eControlState.Visible)
                    Case eControlState.Empty
                        CType(ctrl, ITextControl).Text = String.Empty
                End Select
            Next
        End Sub
    End Class
End Namespace
