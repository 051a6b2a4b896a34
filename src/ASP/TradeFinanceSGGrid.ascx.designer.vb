Namespace ASP

    ''' <summary>
    ''' The control class of ~/UserControls/TradeFinanceSGGrid.ascx: it builds the grid in code.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()> Public Class usercontrols_tradefinancesggrid_ascx
        Inherits Global.UserControls_TradeFinanceSGGrid

        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/UserControls/TradeFinanceSGGrid.ascx"
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        Private Function __BuildControluxOngoingTasksGrid() As GridView
            Dim __ctrl As New GridView()
            Me.uxOngoingTasksGrid = __ctrl
            __ctrl.ID = "uxOngoingTasksGrid"
            __ctrl.AutoGenerateColumns = False
            __ctrl.Width = New Unit(760, UnitType.Pixel)
            Dim __select As New HyperLinkField()
            __select.HeaderText = "Select"
            __select.Text = "Select"
            __select.DataNavigateUrlFields = {"SGApplicationId"}
            __select.DataNavigateUrlFormatString = "javascript:location.href = _sgpage + 'sgid={0}';"
            __ctrl.Columns.Add(__select)
            __ctrl.Columns.Add(New BoundField() With {.DataField = "SGApplicationId", .HeaderText = "SG Application No"})
            __ctrl.Columns.Add(New BoundField() With {.DataField = "ApplicantName", .HeaderText = "Applicant Name"})
            Return __ctrl
        End Function

        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            CType(Me, IParserAccessor).AddParsedSubObject(Me.__BuildControluxOngoingTasksGrid())
        End Sub
    End Class
End Namespace
