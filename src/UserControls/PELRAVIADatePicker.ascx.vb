Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' The date picker of ~/UserControls/PelraviaDatePicker.ascx: one text box holding the date, today's
    ''' date until something sets it.
    ''' </summary>
    Public Class usercontrols_tssipldatepicker_ascx
        Inherits System.Web.UI.UserControl

        ''' <summary>
        ''' Created in FrameworkInitialize, so it exists before any property below is read or set,
        ''' and every property passes straight through to it.
        ''' </summary>
        Protected WithEvents uxDate As TextBox

        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            uxDate = New TextBox()
            uxDate.ID = "uxDate"
            uxDate.CssClass = "form-control"
            ' Date.Now becomes text through Visual Basic's implicit conversion in the current
            ' culture's format, and that text includes the time of day unless the time is exactly
            ' midnight.
            uxDate.Text = Date.Now
            Controls.Add(uxDate)
        End Sub

        Public Property AutoPostBack() As Boolean
            Get
                Return uxDate.AutoPostBack
            End Get
            Set(ByVal value As Boolean)
                uxDate.AutoPostBack = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return uxDate.Text
            End Get
            Set(ByVal value As String)
                uxDate.Text = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return uxDate.Enabled
            End Get
            Set(ByVal value As Boolean)
                uxDate.Enabled = value
            End Set
        End Property

        Public ReadOnly Property HasValue() As Boolean
            Get
                ' IsDate accepts any text the current culture can parse, so an empty or garbled
                ' box reads False, while the text set at creation reads True.
                Return IsDate(uxDate.Text)
            End Get
        End Property
    End Class
End Namespace
