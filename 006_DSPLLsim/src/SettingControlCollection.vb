''' <summary>
''' Holds setting controls twice: a Hashtable keyed by group type for GetItemByType, and an
''' ArrayList in insertion order for the indexer and for UpdateAllControls. Add writes the Hashtable
''' first, so a duplicate group type throws before the list grows, and Count stays equal to both
''' sizes. UpdateAllControls stops at the first failing control, then rethrows when allowException
''' is true or otherwise shows a message box.
''' </summary>
Public Class SettingControlCollection

    Private collection As New Hashtable
    Private collectionList As New ArrayList

    Sub Add(ByVal groupType As SettingGroupTypeOption, ByVal item As ISettingControl)
        collection.Add(groupType, item)
        collectionList.Add(item)
    End Sub

    Default ReadOnly Property Item(ByVal index As Integer) As ISettingControl

        Get
            Return DirectCast(collectionList(index), ISettingControl)
        End Get
    End Property

    ReadOnly Property GetItemByType(ByVal groupType As SettingGroupTypeOption) As ISettingControl
        Get
            Return DirectCast(collection(groupType), ISettingControl)
        End Get
    End Property

    ReadOnly Property Count() As Integer
        Get
            Return collection.Count
        End Get
    End Property

    Sub UpdateAllControls(ByVal allowException As Boolean)
        Try
            For i As Integer = 0 To Count - 1
                DirectCast(collectionList(i), ISettingControl).UpdateAllControls()
            Next
        Catch ex As Exception

            If allowException Then Throw ex
            frmMain.MakeMsgBox("Cannot update all the controls in the program.", ex)
        End Try
    End Sub

    Sub Clear()
        collection.Clear()
        collectionList.Clear()
    End Sub

End Class
