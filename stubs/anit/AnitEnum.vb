' Stand-in for the maker's shared library it.anit.base (not available here): enums and empty modules the program imports.
Namespace Global.it.anit.base

    Public Module AnitEnum
        Public Enum TipoConn
            MDB
            SQLite
        End Enum
    End Module

    Public Module AnitEnv
    End Module

End Namespace
