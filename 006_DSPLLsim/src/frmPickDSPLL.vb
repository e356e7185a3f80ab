''' <summary>
''' Form whose load centres it on its parent and whose OK button closes it. StartWithDevice maps rbA
''' to rbD onto 0 to 3, and with none checked it falls through to Byte's default, 0.
''' </summary>
Public Class frmPickDSPLL

    Private Sub frmPickDSPLL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ReadOnly Property StartWithDevice() As Byte
        Get
            If rbA.Checked Then : Return 0
            ElseIf rbB.Checked Then : Return 1
            ElseIf rbC.Checked Then : Return 2
            ElseIf rbD.Checked Then : Return 3

            End If
        End Get
    End Property


End Class
