''' <summary>
''' Adaptateurs posés par le concepteur sur les fiches. Ils ne chargent rien : les données passent
''' par Composant.
''' </summary>
Namespace GESTION_COMMERCIALEDataSetTableAdapters

    Public Class TableAdapterBase
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class

    Public Class CONTACTTableAdapter
        Inherits TableAdapterBase
    End Class

    Public Class TYPE_CLIENTTableAdapter
        Inherits TableAdapterBase
    End Class

    Public Class CATEGORIE_CLIENTTableAdapter
        Inherits TableAdapterBase
    End Class

    Public Class TYPE_CONTACTTableAdapter
        Inherits TableAdapterBase
    End Class

    Public Class GENRE_CONTACTTableAdapter
        Inherits TableAdapterBase
    End Class

    Public Class FONCTION_CONTACTTableAdapter
        Inherits TableAdapterBase
    End Class
End Namespace
