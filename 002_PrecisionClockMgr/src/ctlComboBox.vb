''' <summary>
''' Wraps a labelled combo box as a user control, passing items, label text, enabled state,
''' visibility and tooltips to the inner controls, and re-raising selection changes as
''' Selected_Index_Changed.
''' </summary>
Public Class ctlComboBox
    Public Sub AddItem(ByVal item As Object)
        ComboBox1.Items.Add(item)
    End Sub
    Default Property ControlItem(ByVal index As Integer) As Object
        Get
            Return Me.ComboBox1.Items(index)
        End Get
        Set(ByVal value As Object)
            Me.ComboBox1.Items(index) = value
        End Set
    End Property
    Property ControlText() As String
        Get
            Return Me.lblControlText.Text
        End Get
        Set(ByVal value As String)
            Me.lblControlText.Text = value
        End Set
    End Property
    Property SelectedIndex() As Integer
        Get
            Return Me.ComboBox1.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' Setting a different index makes ComboBox1 fire its handler, which reassigns this
            ' property with the now-equal value, so the event is raised once from that nested
            ' call; setting an unchanged index raises it directly, so callers are notified either
            ' way.
            Dim changed As Boolean = Me.ComboBox1.SelectedIndex <> value
            Me.ComboBox1.SelectedIndex = value
            If Not changed Then RaiseEvent Selected_Index_Changed()
        End Set
    End Property
    Property ControlEnabled() As Boolean
        Get
            Return Me.ComboBox1.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.ComboBox1.Enabled = value
        End Set
    End Property
    Property ControlVisible() As Boolean
        Get
            Return Me.ComboBox1.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.ComboBox1.Visible = value
            Me.lblControlText.Visible = value
            ' Hiding also sets the user control's own visibility, not just the inner controls.
            Me.Visible = value
        End Set
    End Property
    Property ControlToolTip() As String
        Get
            ' The getter reads only the label's tooltip, while the setter keeps both controls in
            ' step.
            Return Me.ToolTip1.GetToolTip(Me.lblControlText)
        End Get
        Set(ByVal Value As String)
            Me.ToolTip1.SetToolTip(Me.lblControlText, Value)
            Me.ToolTip1.SetToolTip(Me.ComboBox1, Value)
        End Set
    End Property
    Public Event Selected_Index_Changed()
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Me.SelectedIndex = Me.ComboBox1.SelectedIndex
    End Sub
End Class
