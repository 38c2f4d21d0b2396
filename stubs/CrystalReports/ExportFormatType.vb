' Stands in for Crystal Reports' shared types (CrystalDecisions.Shared): the one export format the program uses.
Option Strict On

Namespace CrystalDecisions.[Shared]

    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

End Namespace
