Namespace Global.Controlli

    ''' <summary>
    ''' Lets the user choose one of the languages the program ships: English, which the program
    ''' itself carries, and each culture with a satellite resource folder next to the program.
    ''' The current one starts selected; after OK, cult holds the chosen culture name.
    ''' </summary>
    Public Class frmSelezioneLinguaggio

        Public cult As String
        Private culture As New List(Of String)

        Public Sub New(ByVal cult As String)
            InitializeComponent()
            Me.cult = cult
            Dim programma As Reflection.Assembly = GetType(frmSelezioneLinguaggio).Assembly
            Dim exeDir As String = IO.Path.GetDirectoryName(programma.Location)
            Dim satellite As String = programma.GetName().Name & ".resources.dll"
            culture.Add("en")
            For Each cartella As String In IO.Directory.GetDirectories(exeDir)
                If IO.File.Exists(IO.Path.Combine(cartella, satellite)) Then culture.Add(IO.Path.GetFileName(cartella))
            Next
            For Each c As String In culture
                lstLingue.Items.Add(Globalization.CultureInfo.GetCultureInfo(c).NativeName)
                If String.Equals(c, cult, StringComparison.OrdinalIgnoreCase) Then lstLingue.SelectedIndex = lstLingue.Items.Count - 1
            Next
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            If lstLingue.SelectedIndex >= 0 Then cult = culture(lstLingue.SelectedIndex)
        End Sub

    End Class

End Namespace
