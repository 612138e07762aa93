''' <summary>
''' Toolbar layout of templateTextControl: which tool groups of the text editor are shown.
''' Changing a value raises ToolBarChanged so the control can show or hide its tools.
''' </summary>
Public Class TemplateTXToolBarProperties

    Public Event ToolBarChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private _FormattingVisible As Boolean = True
    Private _TableVisible As Boolean = True
    Private _TextBausteinVisible As Boolean = True

    Public Property FormattingVisible() As Boolean
        Get
            Return _FormattingVisible
        End Get
        Set(ByVal value As Boolean)
            _FormattingVisible = value
            RaiseEvent ToolBarChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property TableVisible() As Boolean
        Get
            Return _TableVisible
        End Get
        Set(ByVal value As Boolean)
            _TableVisible = value
            RaiseEvent ToolBarChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property TextBausteinVisible() As Boolean
        Get
            Return _TextBausteinVisible
        End Get
        Set(ByVal value As Boolean)
            _TextBausteinVisible = value
            RaiseEvent ToolBarChanged(Me, EventArgs.Empty)
        End Set
    End Property

End Class
