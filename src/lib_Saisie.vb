''' <summary>
''' Saisie dans les fiches liées aux données.
''' </summary>
Public Module lib_Saisie

    ''' <summary>
    ''' Mono's BindingSource.EndEdit does not pull the value of the field being typed in, as .NET's
    ''' does: this writes it to the row before EndEdit.
    ''' </summary>
    Public Sub ecrire_saisie(ByVal oConteneur As ContainerControl)
        If oConteneur.ActiveControl Is Nothing Then Exit Sub
        For Each oLiaison As Binding In oConteneur.ActiveControl.DataBindings
            oLiaison.WriteValue()
        Next
    End Sub

    ''' <summary>
    ''' Adds a row and moves to it: Mono's BindingSource.AddNew leaves the position on the current
    ''' row, where .NET's moves it to the new one.
    ''' </summary>
    Public Sub nouvelle_ligne(ByVal oSource As BindingSource)
        oSource.Position = oSource.IndexOf(oSource.AddNew())
    End Sub

End Module
