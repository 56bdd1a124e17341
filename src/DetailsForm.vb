''' <summary>SKELETON: the dialogs helper writes it.</summary>
Friend NotInheritable Class DetailsForm
    Inherits Form
    Friend Sub LoadItem(ByVal item As HashedItem)
    End Sub
End Class
