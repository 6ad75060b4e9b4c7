''' <summary>
''' Opens the main window as the program does and works its controls as a user would.
''' </summary>
Module MainWindow
    Function Open() As frm_main
        Dim form As New frm_main()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Types a value into a box and leaves it: the box then checks the text against its limits.
    ''' </summary>
    Sub TypeInto(box As UpDownBase, value As Decimal)
        box.Text = value.ToString()
        GetType(UpDownBase).GetMethod("ValidateEditText", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, Nothing)
    End Sub
End Module
