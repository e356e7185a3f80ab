' Lists the register settings of the current device in the dgSettings grid, one row per setting
' with address, bit length, hex value and long name. SetUpTheTables builds and binds the table
' only for the listed chip types. UpdateSetting then finds a setting by name and writes its new
' value into the grid, and does nothing while no table exists.
Imports ChipConfiguration
Imports PrecisionClock
Imports System.Windows.Forms
Public Class ctlRegisterMap

    Dim table As DataTable
    Dim tablePin As DataTable

    ''' <summary>
    ''' Only these chip types rebuild the table. For any other type the table is left as it
    ''' was.
    ''' </summary>
    Public Sub SetUpTheTables()
        Dim partHasSetting As Boolean

        Select Case frmMain._glue(frmMain._curr).CurrentChipType
            Case ChipTypeOption.Si5339, ChipTypeOption.Si5335, ChipTypeOption.Si5338, ChipTypeOption.Si5374, ChipTypeOption.Si5375, ChipTypeOption.Si5376
                partHasSetting = True
            Case Else
                partHasSetting = False
        End Select

        If partHasSetting Then
            CreateSettingTable()
        End If

    End Sub

#Region "Setting Group"

    Public Sub UpdateSetting(ByVal type As PrecisionClockSettingType, ByVal newValue As UInt64)
        If table Is Nothing Then Exit Sub
        ' The enum value's name must match a setting name from the device, since Name is the
        ' primary key.
        Dim row As DataRow = table.Rows.Find(type.ToString)
        ' Row Number is one-based, so subtracting 1 gives the grid row: setting 5 with value 31
        ' writes 0x1F to row 4.
        Dim index As Integer = CInt(row(0) - 1)
        dgSettings.Item(index, 3) = "0x" & newValue.ToString("X")
    End Sub

    Private Sub CreateSettingTable()

        Dim setting As settingType

        'setting group
        Dim settingNameCol As DataColumn = New DataColumn("Name")
        table = New DataTable()
        table.Columns.Add(New DataColumn("Row Number"))
        table.Columns.Add(settingNameCol)
        table.Columns.Add(New DataColumn("Address (decimal)"))
        ' An Integer address column sorts numerically rather than as text.
        table.Columns.Item(2).DataType = GetType(Integer)
        table.Columns.Add(New DataColumn("Value (hex)"))
        table.Columns.Add(New DataColumn("Length"))
        table.Columns.Add(New DataColumn("Description"))
        table.PrimaryKey = New DataColumn() {settingNameCol}

        Dim row As Object() = New Object(table.Columns.Count - 1) {}

        For index As Integer = 0 To frmMain._glue(frmMain._curr).dut.SettingCount - 1
            setting = frmMain._glue(frmMain._curr).dut.GetSettingInformation(index)
            ' Stored one-based; UpdateSetting subtracts 1 to get back to the grid row.
            row(0) = index + 1
            row(1) = setting.name.Value
            row(2) = setting.register.addr.Value
            ' Every value starts as 0x00 until UpdateSetting writes the real one.
            row(3) = "0x00"
            row(4) = setting.numberOfBits.Value
            If setting.HaslongName Then
                row(5) = setting.longName.ToString
            Else
                row(5) = ""
            End If
            table.Rows.Add(row)
        Next

        dgSettings.DataSource = table

    End Sub

#End Region

End Class
