' Shows the pins of the current device whose names match its active letter in the dgSettings grid,
' and lets a pin's displayed value be set by name. CreatePinTable builds tablePin from
' frmMain._glue(frmMain._curr) and binds it to the grid, so it must run before UpdateSettingPin.
Imports ChipConfiguration
Imports System.Windows.Forms
Public Class ctlPinOut

    Dim table As DataTable
    Dim tablePin As DataTable

#Region "IO Group"

    Public Sub UpdateSettingPin(ByVal type As String, ByVal newValue As String)
        ' Name is the primary key, so Find takes a pin name; a name that was filtered out returns
        ' Nothing and nothing is written.
        Dim rowPin As DataRow = tablePin.Rows.Find(type)
        If Not rowPin Is Nothing Then
            ' Column 0 holds the zero-based position given while building, which serves as the
            ' grid row.
            Dim index As Integer = CInt(rowPin(0))
            dgSettings.Item(index, 2) = newValue
        End If
    End Sub

    Public Sub CreatePinTable()
        Dim pinDesc As pinDescriptionType
        Dim i As Integer

        'setting group
        Dim settingNameCol As DataColumn = New DataColumn("Name")
        tablePin = New DataTable()
        tablePin.Columns.Add(New DataColumn("Row Number"))
        tablePin.Columns.Add(settingNameCol)
        tablePin.Columns.Add(New DataColumn("Value"))
        tablePin.Columns.Add(New DataColumn("Long Name"))
        tablePin.Columns.Add(New DataColumn("Description"))
        tablePin.PrimaryKey = New DataColumn() {settingNameCol}

        ' One array is reused for every pin; Rows.Add copies its values into a new row, so rows
        ' already added are not changed by the next pass.
        Dim row As Object() = New Object(tablePin.Columns.Count - 1) {}
        i = 0
        Dim currLetter As String = frmMain.GetLetter(frmMain._curr)
        Dim name As String

        For index As Integer = 0 To frmMain._glue(frmMain._curr).dutPin.PinDescriptionCount - 1
            pinDesc = frmMain._glue(frmMain._curr).dutPin.GetPinDescription(index)
            name = pinDesc.name.Value

            ' i counts only rows actually added, so numbers stay contiguous: with pins X_A, Y_B,
            ' Z_A and letter A, X_A gets 0 and Z_A gets 1.
            row(0) = i
            row(1) = name
            row(2) = "0"
            row(3) = pinDesc.longName.Value
            If pinDesc.HasgeneralDescription Then
                row(4) = pinDesc.generalDescription.Value
            Else
                row(4) = ""
            End If
            ' A pin is kept when its name contains an underscore followed by the current letter;
            ' any letter other than A to D keeps none.
            If name.IndexOf("_A") > -1 And currLetter.Equals("A") Then
                tablePin.Rows.Add(row)
                i += 1
            ElseIf name.IndexOf("_B") > -1 And currLetter.Equals("B") Then
                tablePin.Rows.Add(row)
                i += 1
            ElseIf name.IndexOf("_C") > -1 And currLetter.Equals("C") Then
                tablePin.Rows.Add(row)
                i += 1
            ElseIf name.IndexOf("_D") > -1 And currLetter.Equals("D") Then
                tablePin.Rows.Add(row)
                i += 1
            End If
        Next

        dgSettings.DataSource = tablePin

    End Sub

#End Region

End Class
