Public Class frmSelezioneLinguaggio

    ''' <summary>The culture names of the program's languages, in the order of ListBoxLingue.</summary>
    Private ReadOnly culture() As String = {"en", "it"}

    ''' <summary>The chosen culture name, set when OK is pressed.</summary>
    Public cult As String

    Public Sub New(ByVal cult As String)
        InitializeComponent()

        Me.cult = cult
        ' A culture that is not in the list preselects the first language.
        ListBoxLingue.SelectedIndex = Math.Max(Array.IndexOf(culture, cult), 0)
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        cult = culture(ListBoxLingue.SelectedIndex)
    End Sub

End Class
