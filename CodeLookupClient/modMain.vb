''' <summary>
''' Shows frmMain as a modal dialog and reports any exception escaping it in an error message box.
''' </summary>
Module modMain
    Public Sub main()
        Try
            Dim frmM As New frmMain
            ' ShowDialog blocks until the form closes, so any exception from the form's run
            ' reaches the Catch below.
            frmM.ShowDialog()
        Catch uError As System.Exception
            MessageBox.Show("System error:" & uError.Message, "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Module
