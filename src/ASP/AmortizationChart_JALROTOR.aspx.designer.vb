Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class amortizationchart_jalrotor_aspx
        Inherits Global.EMIChart

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/AmortizationChart_JALROTOR.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(9) As String
                dependencies(0) = "~/UserControls/VerticalMenu.ascx"
                dependencies(1) = "~/HelpDesk.master"
                dependencies(2) = "~/UserControls/HorizontalMenu.ascx"
                dependencies(3) = "~/AmortizationChart_JALROTOR.aspx"
                dependencies(4) = "~/UserControls/HorizontalMenu.ascx.vb"
                dependencies(5) = "~/UserControls/VerticalMenu.ascx.vb"
                dependencies(6) = "~/AmortizationChart_JALROTOR.aspx.vb"
                dependencies(7) = "~/UserControls/PELRAVIADatePicker.ascx.vb"
                dependencies(8) = "~/UserControls/PelraviaDatePicker.ascx"
                dependencies(9) = "~/HelpDesk.master.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControluxDisbursementdateLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxDisbursementdateLiteral = ctrl
            ctrl.ID = "uxDisbursementdateLiteral"
            ctrl.Text = "Disbursement Date :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxDisbursementDate() As usercontrols_tssipldatepicker_ascx
            Dim ctrl As usercontrols_tssipldatepicker_ascx = New usercontrols_tssipldatepicker_ascx()
            Me.uxDisbursementDate = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "uxDisbursementDate"
            ctrl.AutoPostBack = True
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxMethodLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxMethodLiteral = ctrl
            ctrl.ID = "uxMethodLiteral"
            ctrl.Text = "Method :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As ListItem
            Dim item As ListItem = New ListItem()
            item.Selected = True
            item.Text = "Select"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1035"
            item.Text = "Declining Balance Equal Due"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1033"
            item.Text = "Amortized"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = Me.__BuildControl__control3()
            __ctrl.Add(item)
            item = Me.__BuildControl__control4()
            __ctrl.Add(item)
            item = Me.__BuildControl__control5()
            __ctrl.Add(item)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxMethod() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.uxMethod = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxMethod"
            ctrl.CssClass = "form-control"
            ctrl.AutoPostBack = True
            Me.__BuildControl__control2(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxLoanAmountLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxLoanAmountLiteral = ctrl
            ctrl.ID = "uxLoanAmountLiteral"
            ctrl.Text = "Loan Amount :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxLoanAmount() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.uxLoanAmount = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxLoanAmount"
            ctrl.CssClass = "form-control"
            CType(ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return MaskMoney(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxLoanPeriodUnitLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxLoanPeriodUnitLiteral = ctrl
            ctrl.ID = "uxLoanPeriodUnitLiteral"
            ctrl.Text = "Loan Period Unit :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "68"
            item.Text = "Days"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As ListItem
            Dim item As ListItem = New ListItem()
            item.Selected = True
            item.Value = "69"
            item.Text = "Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "70"
            item.Text = "Years"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = Me.__BuildControl__control7()
            __ctrl.Add(item)
            item = Me.__BuildControl__control8()
            __ctrl.Add(item)
            item = Me.__BuildControl__control9()
            __ctrl.Add(item)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxLoanPeriodUnit() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.uxLoanPeriodUnit = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxLoanPeriodUnit"
            ctrl.CssClass = "form-control"
            Me.__BuildControl__control6(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxLoanPeriodLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxLoanPeriodLiteral = ctrl
            ctrl.ID = "uxLoanPeriodLiteral"
            ctrl.Text = "Loan Period :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxLoanPeriod() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.uxLoanPeriod = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxLoanPeriod"
            ctrl.CssClass = "form-control"
            CType(ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return MaskMoney(event);")
            ctrl.MaxLength = 8
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInstalAmtLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxInstalAmtLiteral = ctrl
            ctrl.ID = "uxInstalAmtLiteral"
            ctrl.Text = "Installment Amount:"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bold")
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim instalAmtLiteral As Literal = Me.__BuildControluxInstalAmtLiteral()
            parser.AddParsedSubObject(instalAmtLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                <span style=""color: #FF3300"">*</span>" & vbCrLf & "                                            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInstalAmt() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.uxInstalAmt = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxInstalAmt"
            ctrl.CssClass = "form-control"
            CType(ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return MaskMoney(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: left")
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim instalAmt As TextBox = Me.__BuildControluxInstalAmt()
            parser.AddParsedSubObject(instalAmt)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInterestRepaymentFrequencyLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxInterestRepaymentFrequencyLiteral = ctrl
            ctrl.ID = "uxInterestRepaymentFrequencyLiteral"
            ctrl.Text = "Interest Repayment Frequency :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ListItem
            Dim item As ListItem = New ListItem()
            item.Selected = True
            item.Text = "Select"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1008"
            item.Text = "Monthly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1010"
            item.Text = "Quarterly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1013"
            item.Text = "Semi Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1019"
            item.Text = "Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = Me.__BuildControl__control13()
            __ctrl.Add(item)
            item = Me.__BuildControl__control14()
            __ctrl.Add(item)
            item = Me.__BuildControl__control15()
            __ctrl.Add(item)
            item = Me.__BuildControl__control16()
            __ctrl.Add(item)
            item = Me.__BuildControl__control17()
            __ctrl.Add(item)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInterestRepaymentFrequency() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.uxInterestRepaymentFrequency = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxInterestRepaymentFrequency"
            ctrl.CssClass = "form-control"
            ctrl.AutoPostBack = True
            Me.__BuildControl__control12(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxPrincipalRepaymentFrequencyLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxPrincipalRepaymentFrequencyLiteral = ctrl
            ctrl.ID = "uxPrincipalRepaymentFrequencyLiteral"
            ctrl.Text = "Principal Repayment Frequency :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As ListItem
            Dim item As ListItem = New ListItem()
            item.Selected = True
            item.Text = "Select"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1008"
            item.Text = "Monthly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1010"
            item.Text = "Quarterly" & vbCrLf & "                                                        "
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1013"
            item.Text = "Semi Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1019"
            item.Text = "Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = Me.__BuildControl__control19()
            __ctrl.Add(item)
            item = Me.__BuildControl__control20()
            __ctrl.Add(item)
            item = Me.__BuildControl__control21()
            __ctrl.Add(item)
            item = Me.__BuildControl__control22()
            __ctrl.Add(item)
            item = Me.__BuildControl__control23()
            __ctrl.Add(item)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxPrincipalRepaymentFrequency() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.uxPrincipalRepaymentFrequency = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxPrincipalRepaymentFrequency"
            ctrl.CssClass = "form-control"
            Me.__BuildControl__control18(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxNoofInstalLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxNoofInstalLiteral = ctrl
            ctrl.ID = "uxNoofInstalLiteral"
            ctrl.Text = "No of Installment:"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxNoofInstal() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.uxNoofInstal = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxNoofInstal"
            ctrl.CssClass = "form-control"
            ctrl.Enabled = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxCompoundingFrequencyLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxCompoundingFrequencyLiteral = ctrl
            ctrl.ID = "uxCompoundingFrequencyLiteral"
            ctrl.Text = "Compounding Frequency :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bold")
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            Dim compoundingLiteral As Literal = Me.__BuildControluxCompoundingFrequencyLiteral()
            parser.AddParsedSubObject(compoundingLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As ListItem
            Dim item As ListItem = New ListItem()
            item.Selected = True
            item.Text = "Select"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1001"
            item.Text = "Daily"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1002"
            item.Text = "Weekly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1003"
            item.Text = "Bi Weekly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1004"
            item.Text = "Once Every 3 Weeks"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1005"
            item.Text = "Once Every 4 Weeks"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1006"
            item.Text = "Once Every 5 Weeks" & vbCrLf & "                                                        "
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1007"
            item.Text = "Fortnightly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1008"
            item.Text = "Monthly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1009"
            item.Text = "BI Monthly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1010"
            item.Text = "Quarterly" & vbCrLf & "                                                        "
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1011"
            item.Text = "Once Every 4 Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1012"
            item.Text = "Once Every 5 Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1013"
            item.Text = "Semi Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1014"
            item.Text = "Once Every 7 Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1015"
            item.Text = "Once Every 8 Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1016"
            item.Text = "Once Every 9 Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1017"
            item.Text = "Once Every 10 Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1018"
            item.Text = "Once Every 11 Months"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1019"
            item.Text = "Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1020"
            item.Text = "First"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "1021"
            item.Text = "Last"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = Me.__BuildControl__control27()
            __ctrl.Add(item)
            item = Me.__BuildControl__control28()
            __ctrl.Add(item)
            item = Me.__BuildControl__control29()
            __ctrl.Add(item)
            item = Me.__BuildControl__control30()
            __ctrl.Add(item)
            item = Me.__BuildControl__control31()
            __ctrl.Add(item)
            item = Me.__BuildControl__control32()
            __ctrl.Add(item)
            item = Me.__BuildControl__control33()
            __ctrl.Add(item)
            item = Me.__BuildControl__control34()
            __ctrl.Add(item)
            item = Me.__BuildControl__control35()
            __ctrl.Add(item)
            item = Me.__BuildControl__control36()
            __ctrl.Add(item)
            item = Me.__BuildControl__control37()
            __ctrl.Add(item)
            item = Me.__BuildControl__control38()
            __ctrl.Add(item)
            item = Me.__BuildControl__control39()
            __ctrl.Add(item)
            item = Me.__BuildControl__control40()
            __ctrl.Add(item)
            item = Me.__BuildControl__control41()
            __ctrl.Add(item)
            item = Me.__BuildControl__control42()
            __ctrl.Add(item)
            item = Me.__BuildControl__control43()
            __ctrl.Add(item)
            item = Me.__BuildControl__control44()
            __ctrl.Add(item)
            item = Me.__BuildControl__control45()
            __ctrl.Add(item)
            item = Me.__BuildControl__control46()
            __ctrl.Add(item)
            item = Me.__BuildControl__control47()
            __ctrl.Add(item)
            item = Me.__BuildControl__control48()
            __ctrl.Add(item)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxCompoundingFrequency() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.uxCompoundingFrequency = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxCompoundingFrequency"
            ctrl.CssClass = "form-control"
            Me.__BuildControl__control26(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: left")
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            Dim compoundingFrequency As DropDownList = Me.__BuildControluxCompoundingFrequency()
            parser.AddParsedSubObject(compoundingFrequency)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFirstInstallmentDateLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxFirstInstallmentDateLiteral = ctrl
            ctrl.ID = "uxFirstInstallmentDateLiteral"
            ctrl.Text = "First Installment Date :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFirstInstallmentDate() As usercontrols_tssipldatepicker_ascx
            Dim ctrl As usercontrols_tssipldatepicker_ascx = New usercontrols_tssipldatepicker_ascx()
            Me.uxFirstInstallmentDate = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "uxFirstInstallmentDate"
            ctrl.AutoPostBack = True
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFirstInterestInstallmentDateLiteral() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxFirstInterestInstallmentDateLiteral = ctrl
            ctrl.ID = "uxFirstInterestInstallmentDateLiteral"
            ctrl.Text = "First Interest Installment Date :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFirstInterestInstallmentDate() As usercontrols_tssipldatepicker_ascx
            Dim ctrl As usercontrols_tssipldatepicker_ascx = New usercontrols_tssipldatepicker_ascx()
            Me.uxFirstInterestInstallmentDate = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "uxFirstInterestInstallmentDate"
            ctrl.AutoPostBack = True
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxIntrest() As Literal
            Dim ctrl As Literal = New Literal()
            Me.uxIntrest = ctrl
            ctrl.ID = "uxIntrest"
            ctrl.Text = "Interest Rate :"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInterestRate() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.uxInterestRate = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxInterestRate"
            ctrl.CssClass = "form-control"
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("onKeyPress", "return IsNumberKeyDecimal4(this);")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeyup", "return IsNumberKeyDecimal5(this);")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxShow() As Button
            Dim ctrl As Button = New Button()
            Me.uxShow = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxShow"
            ctrl.CssClass = "btn btn-default"
            ctrl.Text = "Show"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxCancel() As Button
            Dim ctrl As Button = New Button()
            Me.uxCancel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxCancel"
            ctrl.CausesValidation = False
            ctrl.CssClass = "btn btn-default"
            ctrl.Text = "Cancel"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxCharCalcView() As View
            Dim ctrl As View = New View()
            Me.uxCharCalcView = ctrl
            ctrl.ID = "uxCharCalcView"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 288, True))
            Dim disbursementDateLiteral As Literal = Me.__BuildControluxDisbursementdateLiteral()
            parser.AddParsedSubObject(disbursementDateLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left"">" & vbCrLf & "                                                "))
            Dim disbursementDate As usercontrols_tssipldatepicker_ascx = Me.__BuildControluxDisbursementDate()
            parser.AddParsedSubObject(disbursementDate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td class=""bold"">" & vbCrLf & "                                                "))
            Dim methodLiteral As Literal = Me.__BuildControluxMethodLiteral()
            parser.AddParsedSubObject(methodLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(288, 263, True))
            Dim method As DropDownList = Me.__BuildControluxMethod()
            parser.AddParsedSubObject(method)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(551, 269, True))
            Dim loanAmountLiteral As Literal = Me.__BuildControluxLoanAmountLiteral()
            parser.AddParsedSubObject(loanAmountLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(820, 263, True))
            Dim loanAmount As TextBox = Me.__BuildControluxLoanAmount()
            parser.AddParsedSubObject(loanAmount)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td class=""bold"" width=""170px"">" & vbCrLf & "                                                "))
            Dim loanPeriodUnitLiteral As Literal = Me.__BuildControluxLoanPeriodUnitLiteral()
            parser.AddParsedSubObject(loanPeriodUnitLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1083, 263, True))
            Dim loanPeriodUnit As DropDownList = Me.__BuildControluxLoanPeriodUnit()
            parser.AddParsedSubObject(loanPeriodUnit)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1346, 311, True))
            Dim loanPeriodLiteral As Literal = Me.__BuildControluxLoanPeriodLiteral()
            parser.AddParsedSubObject(loanPeriodLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1657, 263, True))
            Dim loanPeriod As TextBox = Me.__BuildControluxLoanPeriod()
            parser.AddParsedSubObject(loanPeriod)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            "))
            Dim instalAmtCell As HtmlTableCell = Me.__BuildControl__control10()
            parser.AddParsedSubObject(instalAmtCell)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            " & vbCrLf & "                                            "))
            Dim instalAmtValueCell As HtmlTableCell = Me.__BuildControl__control11()
            parser.AddParsedSubObject(instalAmtValueCell)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <td class=""bold"">" & vbCrLf & "                                                    "))
            Dim interestFrequencyLiteral As Literal = Me.__BuildControluxInterestRepaymentFrequencyLiteral()
            parser.AddParsedSubObject(interestFrequencyLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1920, 279, True))
            Dim interestFrequency As DropDownList = Me.__BuildControluxInterestRepaymentFrequency()
            parser.AddParsedSubObject(interestFrequency)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2199, 334, True))
            Dim principalFrequencyLiteral As Literal = Me.__BuildControluxPrincipalRepaymentFrequencyLiteral()
            parser.AddParsedSubObject(principalFrequencyLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2533, 279, True))
            Dim principalFrequency As DropDownList = Me.__BuildControluxPrincipalRepaymentFrequency()
            parser.AddParsedSubObject(principalFrequency)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td class=""bold"">" & vbCrLf & "                                                    "))
            Dim noofInstalLiteral As Literal = Me.__BuildControluxNoofInstalLiteral()
            parser.AddParsedSubObject(noofInstalLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2812, 278, True))
            Dim noofInstal As TextBox = Me.__BuildControluxNoofInstal()
            parser.AddParsedSubObject(noofInstal)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                            <tr class=""bg2"">" & vbCrLf & "                                                "))
            Dim compoundingCell As HtmlTableCell = Me.__BuildControl__control24()
            parser.AddParsedSubObject(compoundingCell)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim compoundingValueCell As HtmlTableCell = Me.__BuildControl__control25()
            parser.AddParsedSubObject(compoundingValueCell)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3090, 284, True))
            Dim firstInstallmentDateLiteral As Literal = Me.__BuildControluxFirstInstallmentDateLiteral()
            parser.AddParsedSubObject(firstInstallmentDateLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td class=""bold"">" & vbCrLf & "                                                    "))
            Dim firstInstallmentDate As usercontrols_tssipldatepicker_ascx = Me.__BuildControluxFirstInstallmentDate()
            parser.AddParsedSubObject(firstInstallmentDate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td class=""bold"">" & vbCrLf & "                                                    "))
            Dim firstInterestDateLiteral As Literal = Me.__BuildControluxFirstInterestInstallmentDateLiteral()
            parser.AddParsedSubObject(firstInterestDateLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td>" & vbCrLf & "                                                    "))
            Dim firstInterestDate As usercontrols_tssipldatepicker_ascx = Me.__BuildControluxFirstInterestInstallmentDate()
            parser.AddParsedSubObject(firstInterestDate)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3374, 289, True))
            Dim interestLiteral As Literal = Me.__BuildControluxIntrest()
            parser.AddParsedSubObject(interestLiteral)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3663, 279, True))
            Dim interestRate As TextBox = Me.__BuildControluxInterestRate()
            parser.AddParsedSubObject(interestRate)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3942, 595, True))
            Dim showButton As Button = Me.__BuildControluxShow()
            parser.AddParsedSubObject(showButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            Dim cancelButton As Button = Me.__BuildControluxCancel()
            parser.AddParsedSubObject(cancelButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control49(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "grid-1"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "id"
            field.HeaderText = "Inst.No."
            Me.__BuildControl__control52(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "DueDate"
            field.DataFormatString = "{0:dd-MMM-yyyy}"
            field.HeaderText = "Date"
            field.HtmlEncode = False
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control55(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "prinInstl"
            field.HeaderText = "Principal Installment"
            field.DataFormatString = "{0:#0.00}"
            field.HtmlEncode = False
            Me.__BuildControl__control55(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "intInstl"
            field.HeaderText = "Interest Installment"
            field.DataFormatString = "{0:#0.00}"
            field.HtmlEncode = False
            Me.__BuildControl__control57(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "totalInstl"
            field.HeaderText = "Total Installment"
            field.DataFormatString = "{0:#0.00}"
            field.HtmlEncode = False
            Me.__BuildControl__control59(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "prinBal"
            field.HeaderText = "Principal Balance"
            field.DataFormatString = "{0:#0.00}"
            field.HtmlEncode = False
            Me.__BuildControl__control61(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control63(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "intBal"
            field.HeaderText = "Interest Balance"
            field.DataFormatString = "{0:#0.00}"
            field.HtmlEncode = False
            Me.__BuildControl__control63(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "totalBal"
            field.HeaderText = "Total Balance"
            field.DataFormatString = "{0:#0.00}"
            field.HtmlEncode = False
            Me.__BuildControl__control65(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "isPrinDueDate"
            field.HeaderText = "Is Principle Due date "
            field.Visible = False
            field.HtmlEncode = False
            Me.__BuildControl__control67(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control69(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "isIntDueDate"
            field.HeaderText = "Is Interest Due date"
            field.Visible = False
            field.HtmlEncode = False
            Me.__BuildControl__control69(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As DataControlFieldCollection)
            Dim field As BoundField = Me.__BuildControl__control51()
            __ctrl.Add(field)
            field = Me.__BuildControl__control53()
            __ctrl.Add(field)
            field = Me.__BuildControl__control54()
            __ctrl.Add(field)
            field = Me.__BuildControl__control56()
            __ctrl.Add(field)
            field = Me.__BuildControl__control58()
            __ctrl.Add(field)
            field = Me.__BuildControl__control60()
            __ctrl.Add(field)
            field = Me.__BuildControl__control62()
            __ctrl.Add(field)
            field = Me.__BuildControl__control64()
            __ctrl.Add(field)
            field = Me.__BuildControl__control66()
            __ctrl.Add(field)
            field = Me.__BuildControl__control68()
            __ctrl.Add(field)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxAmortizationChartGrid() As GridView
            Dim ctrl As GridView = New GridView()
            Me.uxAmortizationChartGrid = ctrl
            ctrl.SkinID = "GridView"
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxAmortizationChartGrid"
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ctrl.AutoGenerateColumns = False
            Me.__BuildControl__control49(ctrl.HeaderStyle)
            Me.__BuildControl__control50(ctrl.Columns)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxEmiChartDiv() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.uxEmiChartDiv = ctrl
            ctrl.ID = "uxEmiChartDiv"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "overflow: auto;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            Dim chartGrid As GridView = Me.__BuildControluxAmortizationChartGrid()
            parser.AddParsedSubObject(chartGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxBack() As Button
            Dim ctrl As Button = New Button()
            Me.uxBack = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "uxBack"
            ctrl.Text = "Back"
            ctrl.CssClass = "btn btn-default"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxChartShowView() As View
            Dim ctrl As View = New View()
            Me.uxChartShowView = ctrl
            ctrl.ID = "uxChartShowView"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4537, 259, True))
            Dim chartDiv As HtmlGenericControl = Me.__BuildControluxEmiChartDiv()
            parser.AddParsedSubObject(chartDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
            Dim backButton As Button = Me.__BuildControluxBack()
            parser.AddParsedSubObject(backButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxChartMV() As MultiView
            Dim ctrl As MultiView = New MultiView()
            Me.uxChartMV = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "uxChartMV"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim calcView As View = Me.__BuildControluxCharCalcView()
            parser.AddParsedSubObject(calcView)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                "))
            Dim showView As View = Me.__BuildControluxChartShowView()
            parser.AddParsedSubObject(showView)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4796, 4204, True))
            Dim chartMultiView As MultiView = Me.__BuildControluxChartMV()
            parser.AddParsedSubObject(chartMultiView)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </table>" & vbCrLf & "                    </div>" & vbCrLf & "                </fieldset>" & vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "    </div>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As amortizationchart_jalrotor_aspx)
            __ctrl.MasterPageFile = "~/HelpDesk.master"
            __ctrl.Title = "Untitled Page"
            __ctrl.Theme = "bank_theme1"
            Me.InitializeCulture()
            Me.AddContentTemplate("CPH_HelpDesk", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1183804869
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
