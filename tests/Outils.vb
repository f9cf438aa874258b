''' <summary>
''' Aide aux tests : répond à une boîte modale dès qu'elle s'ouvre.
''' </summary>
Public Module Outils

    ''' <summary>
    ''' Un timer de la boucle de messages cherche la fenêtre T ouverte par ShowDialog et lui
    ''' applique l'action.
    ''' </summary>
    Public Sub Repondre(Of T As Form)(ByVal action As Action(Of T))
        Dim oTimer As New Timer
        oTimer.Interval = 50
        AddHandler oTimer.Tick, Sub()
                                    For Each frm As Form In Application.OpenForms
                                        If TypeOf frm Is T AndAlso frm.Visible Then
                                            oTimer.Stop()
                                            action(CType(frm, T))
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
    End Sub

End Module
