' Shared types: database-engine and date-or-time enums, plus a criterion interface exposing a
' field and a criterion class name.
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Public Enum RDBMS
    ''' <summary>
    ''' Numbering starts at 1, so an unset RDBMS value (0) matches no named engine.
    ''' </summary>
    SQLServer = 1
    DB2 = 2
    MySQL = 3
    PostgreSQL = 4
End Enum
Public Enum TipoValor
    Fecha
    Hora
End Enum
Public Interface ICriterio
    Property Campo() As String
    ReadOnly Property NombreClaseCriterio() As String
End Interface
