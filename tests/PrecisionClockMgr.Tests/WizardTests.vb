''' <summary>
''' The two wizards DSPLLsim opens, shown and driven with typed frequencies to a plan for the
''' DSPLLs chosen (A, C and D; B left out).
''' </summary>
Public Class WizardTests

    Private Shared Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Leaves DSPLL B out, types CKIN1 = 19.44 MHz and CKOUT1 = 155.52 MHz, then presses each
    ''' visible Next button in turn until the results page.
    ''' </summary>
    Private Shared Sub Drive(f As Form)
        f.Show()
        Find(Of CheckBox)(f, "cbxB").Checked = False
        Find(Of Button)(f, "btnNextSelection").PerformClick()
        Dim freqs As cltRatioWithReduce = Find(Of cltRatioWithReduce)(f, "ctlFreqs")
        Find(Of NumericUpDown)(freqs, "nudFin").Value = 19.44D
        Find(Of NumericUpDown)(freqs, "nudFout").Value = 155.52D
        Find(Of Button)(freqs, "btnCalRatio").PerformClick()
        For page As Integer = 1 To 6
            For Each name As String In {"btnNextConfiguration", "btnNextSearch", "btnNextPlans", "btnNextN3", "btnNextNCLS"}
                Dim b As Control() = f.Controls.Find(name, True)
                If b.Length > 0 AndAlso b(0).Visible Then
                    CType(b(0), Button).PerformClick()
                    Exit For
                End If
            Next
        Next
        Assert.True(Find(Of Button)(f, "btnOk").Visible)
    End Sub

    <Fact>
    Public Sub Si537xWizardPlansTheChosenDSPLLs()
        Using f As New frmFrequencyPlannerSi537x
            f.ChipType = ChipTypeOption.Si5375
            Drive(f)
            Assert.Equal({True, False, True, True}, {f.DoesDeviceGetPlan(0), f.DoesDeviceGetPlan(1), f.DoesDeviceGetPlan(2), f.DoesDeviceGetPlan(3)})
            Assert.Equal(155520000L, CLng(f.PlanAnswer(0).fout1))
            Assert.Null(f.PlanAnswer(1))
        End Using
    End Sub

    <Fact>
    Public Sub FreeRunWizardPlansTheChosenDSPLLs()
        Using f As New frmFrequencyPlannerFreeRunApollo
            f.ChipType = ChipTypeOption.Si5375
            Drive(f)
            Assert.NotNull(f.PlanAnswer(0))
            Assert.True(f.PlanAnswer(0).useFreeRun)
            Assert.Null(f.PlanAnswer(1))
        End Using
    End Sub
End Class
