''' <summary>Kinds of ClsDivisorio whose partition is a floor.</summary>
Public Enum enTipoDivInt As Byte
    dvD_DD = 0
    dvUM_DD = 8
End Enum

''' <summary>Grid rows of FrmDivInt that hold no flanking element of their own.</summary>
Public Enum enTipoParete As Integer
    PareteInt = 0
    StrAssoc = 9
End Enum

''' <summary>The three paths of a junction: i-(i+4), i-S and S-(i+4).</summary>
Public Enum ENUMKij As Integer
    Kij = 1
    Kji = 2
    Kjj = 3
End Enum

''' <summary>Bounds of the junction types of ClsGiunto.Tipo.</summary>
Public Enum enTipoGiunto As Integer
    tgNone = 0
    tgSemplice = 3
    tgCLT_Leg = 10
End Enum

''' <summary>Paths of a junction of ClsCalpestio: C (row S-1, to par(0)) and Csottr (row S-2, to par(6)) for the floor of Tipo 1, carValFm for Tipo 0.</summary>
Public Enum coeff As Integer
    C = 2
    Csottr = 1
    carValFm = 3
End Enum
