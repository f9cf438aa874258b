' Stand-in for Microsoft.Office.Interop.Excel (no Excel and no COM on this machine): only the
' members that ucLISTE_CLIENT.sauver_rapport calls. The cells it is given are kept in memory and
' written by SaveAs, one row a line, cells separated by tabulations.
Imports System.Collections.Generic

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property ActiveSheet As Object = New Worksheet

        ''' <summary>
        ''' Writes plain text, one line per row up to the highest row set and tabs between cells,
        ''' where Excel saves a workbook; with no cell set, the file is empty.
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object)
            Dim oFeuille As Worksheet = CType(ActiveSheet, Worksheet)
            Dim nLignes As Integer = 0
            Dim nColonnes As Integer = 0
            For Each cle As KeyValuePair(Of Integer, Integer) In oFeuille.Valeurs.Keys
                nLignes = Math.Max(nLignes, cle.Key)
                nColonnes = Math.Max(nColonnes, cle.Value)
            Next
            Dim sTexte As New System.Text.StringBuilder
            For nLigne As Integer = 1 To nLignes
                Dim cellules As New List(Of String)
                For nColonne As Integer = 1 To nColonnes
                    Dim valeur As Object = Nothing
                    oFeuille.Valeurs.TryGetValue(New KeyValuePair(Of Integer, Integer)(nLigne, nColonne), valeur)
                    cellules.Add(If(valeur Is Nothing, "", valeur.ToString()))
                Next
                sTexte.Append(String.Join(vbTab, cellules)).Append(vbCrLf)
            Next
            System.IO.File.WriteAllText(CStr(Filename), sTexte.ToString())
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Valeurs As New Dictionary(Of KeyValuePair(Of Integer, Integer), Object)

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly oFeuille As Worksheet
        Private ReadOnly nLigne As Integer
        Private ReadOnly nColonne As Integer

        Friend Sub New(ByVal feuille As Worksheet, ByVal ligne As Integer, ByVal colonne As Integer)
            oFeuille = feuille
            nLigne = ligne
            nColonne = colonne
        End Sub

        ' Cells(ligne, colonne): the cell itself when read, its value when written.
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(oFeuille, CInt(RowIndex), CInt(ColumnIndex))
            End Get
            Set(ByVal value As Object)
                oFeuille.Valeurs(New KeyValuePair(Of Integer, Integer)(CInt(RowIndex), CInt(ColumnIndex))) = value
            End Set
        End Property

        Public ReadOnly Property Font As New Font

        Public ReadOnly Property CurrentRegion As Range
            Get
                ' Gives a range at row 0, column 0 rather than, as in Excel, the block of filled
                ' cells around this range.
                Return New Range(oFeuille, 0, 0)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return Me
            End Get
        End Property

        ' Column widths have no meaning in a text file.
        Public Function AutoFit() As Object
            Return True
        End Function
    End Class

    Public Class Font
        Public Property Bold As Object
    End Class
End Namespace
