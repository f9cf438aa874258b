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

End Module
