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
        RemoveHandler oSource.ListChanged, AddressOf ligne_enregistree
        AddHandler oSource.ListChanged, AddressOf ligne_enregistree
        oSource.Position = oSource.IndexOf(oSource.AddNew())
        ' Mono shows the first row of an empty list while AddNew runs, before a related view gives
        ' it its parent's key, and its bindings do not follow a value set in the row afterwards as
        ' .NET's do: the controls read the new row again.
        For Each oLiaison As Binding In oSource.CurrencyManager.Bindings
            oLiaison.ReadValue()
        Next
    End Sub

    ''' <summary>
    ''' A DataView raises ItemAdded a second time when it stores the row that AddNew gave. .NET's
    ''' grid knows that row already; Mono's DataGridView adds a blank one each time, so the grid is
    ''' rebuilt from the list.
    ''' </summary>
    Private Sub ligne_enregistree(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso Not sender(e.NewIndex).IsNew Then sender.ResetBindings(False)
    End Sub

End Module
