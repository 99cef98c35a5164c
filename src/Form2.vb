Public Class Form2
    ' Holds the loaded recipe table for the search; nothing shows this form.
End Class
