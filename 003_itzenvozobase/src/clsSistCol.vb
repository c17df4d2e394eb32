''' <summary>
''' Colour scheme of the program's forms, applied by ZenvozoForm.ColForm: background, text, bar,
''' detail boxes, button border and button face.
''' </summary>
Public Class clsSistCol

    ''' <summary>
    ''' The six fields are set only by the constructor and exposed only through read-only
    ''' properties, so a scheme never changes once built; another scheme needs a new instance.
    ''' </summary>
    Private mColSfondo As Color
    Private mColTesti As Color
    Private mColBarra As Color
    Private mColDett As Color
    Private mColBordo As Color
    Private mColPulsanti As Color

    ''' <summary>
    ''' Arguments are taken by position in the order background, text, bar, details, border,
    ''' buttons; all are Color, so two swapped arguments still compile, and callers must keep this
    ''' order.
    ''' </summary>
    Public Sub New(ByVal sfondo As Color, ByVal testi As Color, ByVal barra As Color, ByVal dett As Color, ByVal bordo As Color, ByVal pulsanti As Color)
        mColSfondo = sfondo
        mColTesti = testi
        mColBarra = barra
        mColDett = dett
        mColBordo = bordo
        mColPulsanti = pulsanti
    End Sub

    Public ReadOnly Property colSfondo As Color
        Get
            Return mColSfondo
        End Get
    End Property
    Public ReadOnly Property colTesti As Color
        Get
            Return mColTesti
        End Get
    End Property
    Public ReadOnly Property colBarra As Color
        Get
            Return mColBarra
        End Get
    End Property
    Public ReadOnly Property colDett As Color
        Get
            Return mColDett
        End Get
    End Property
    Public ReadOnly Property colBordo As Color
        Get
            Return mColBordo
        End Get
    End Property
    Public ReadOnly Property colPulsanti As Color
        Get
            Return mColPulsanti
        End Get
    End Property

End Class
