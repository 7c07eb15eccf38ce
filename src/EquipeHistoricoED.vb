''' <summary>
''' Holds two EquipeFiscalED references side by side with no logic. Either may be Nothing, and
''' nothing links or compares the two.
''' </summary>
Public Class EquipeHistoricoED

    Private m_equipeFiscal1 As EquipeFiscalED
    Private m_equipeFiscal2 As EquipeFiscalED

    Public Property EquipeFiscal1() As EquipeFiscalED
        Get
            Return m_equipeFiscal1
        End Get
        Set(value As EquipeFiscalED)
            m_equipeFiscal1 = value
        End Set
    End Property

    Public Property EquipeFiscal2() As EquipeFiscalED
        Get
            Return m_equipeFiscal2
        End Get
        Set(value As EquipeFiscalED)
            m_equipeFiscal2 = value
        End Set
    End Property
End Class
