' Gives migrated code a Caption object whose Font, Size and Spacing accept any assignment and keep
' nothing; the getters return Nothing or 0.
Namespace imText6
Public Class Caption
    Public Property Font As System.Drawing.Font
        Get
            Return Nothing
        End Get
        Set(value As System.Drawing.Font)

        End Set
    End Property

    Public Property Size As Short
        Get
            Return 0
        End Get
        Set(value As Short)

        End Set
    End Property

    Public Property Spacing As Short
        Get
            Return 0
        End Get
        Set(value As Short)

        End Set
    End Property
End Class
End Namespace
