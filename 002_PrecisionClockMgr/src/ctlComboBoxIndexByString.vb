Public Class ctlComboBoxIndexByString

    ''' <summary>
    ''' Parallel to ComboBox1.Items: the key at index i belongs to the item at index i. AddItem is
    ''' the only place either list grows, so adding or removing items any other way breaks every key
    ''' lookup.
    ''' </summary>
    Private _keys As New ArrayList

    ''' <summary>
    ''' This will add the item to the box, and a key for the item
    ''' </summary>
    ''' <param name="key">The string you search for.</param>
    ''' <param name="item">The object that is returned, if the search string from the "key" matches.</param>
    ''' <remarks></remarks>
    Public Sub AddItem(ByVal key As String, ByVal item As Object)
        ' This works because "Item" can be an object.
        ComboBox1.Items.Add(item)

        ' Keys must be the same, automatically.
        _keys.Add(key)

    End Sub

    ''' <summary>
    ''' Search for a string, if found, return the object, otherwis return nothing.
    ''' </summary>
    ''' <param name="key">The string to looking for in the combobox</param>
    ''' <value>For now, don't use the set.</value>
    ''' <returns>Returns the object that matches.</returns>
    ''' <remarks>Use SelectdString to find out what is currently selected.</remarks>
    Default Public Property ControlItem(ByVal key As String) As Object
        Get
            ' Notice that if the key doesn't exist, you will get nothing returned, which is correct.
            ' This will crash if it somehow finds something in the _keys array that aren't in the box.
            Dim index As Integer = _keys.IndexOf(key)
            ' With duplicate keys IndexOf finds the first, so later items sharing a key cannot be
            ' reached by key. An unknown key returns Nothing.
            If index > -1 Then
                Return ComboBox1.Items(index)
            End If
        End Get
        Set(ByVal value As Object)
            Dim index As Integer = _keys.IndexOf(key)
            If index > -1 Then
                ' Replaces the shown item with the value; its key stays the same.
                ComboBox1.Items(index) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The label that is collocated with the combo box.
    ''' </summary>
    ''' <value>A string to be used in the lblControlText.Text property</value>
    ''' <returns>Currently added text.</returns>
    ''' <remarks>This is lblControlText</remarks>
    Public Property ControlText() As String
        Get
            Return lblControlText.Text
        End Get
        Set(ByVal value As String)
            lblControlText.Text = value
        End Set
    End Property

    Public Property SelectedIndex() As Integer
        Get
            Return ComboBox1.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            ComboBox1.SelectedIndex = value
        End Set
    End Property

    Public Property SelectedString() As String
        Get
            ' Needs a selection: with SelectedIndex at -1 the ArrayList indexer throws
            ' ArgumentOutOfRangeException.
            Return _keys(ComboBox1.SelectedIndex)
        End Get
        Set(ByVal value As String)
            Dim index As Integer = _keys.IndexOf(value)
            ' An unknown key leaves the current selection unchanged.
            If index > -1 Then
                ComboBox1.SelectedIndex = _keys.IndexOf(value)
            End If
        End Set
    End Property

    Public Event SelectedIndexChanged()


    ''' <summary>
    ''' ComboBox raises this for changes made in code too, including setting SelectedIndex or
    ''' SelectedString.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged()
    End Sub

    Public Property ControlEnabled() As Boolean
        Get
            Return ComboBox1.Enabled
        End Get
        Set(ByVal value As Boolean)
            ComboBox1.Enabled = value
        End Set
    End Property

    Public Property ControlVisible() As Boolean
        Get
            Return ComboBox1.Visible
        End Get
        Set(ByVal value As Boolean)
            ComboBox1.Visible = value
            lblControlText.Visible = value
            Me.Visible = value
        End Set
    End Property

    Public Property ControlToolTip() As String
        Get
            ' Reads the label's tip only; the setter gives both controls the same text.
            Return ToolTip1.GetToolTip(lblControlText)
        End Get
        Set(ByVal value As String)
            ToolTip1.SetToolTip(lblControlText, value)
            ToolTip1.SetToolTip(ComboBox1, value)
        End Set
    End Property
End Class
