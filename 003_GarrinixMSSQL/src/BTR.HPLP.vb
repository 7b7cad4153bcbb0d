Partial Public Class BTR

#Region " HP/LP "

    ''' <summary>
    ''' These records are classes with public fields and no constructor, so a String field left
    ''' unset stays Nothing and readers must allow for it. Being Friend, they are visible only
    ''' inside this assembly.
    ''' </summary>
    Friend Class hp
        Public acp As String
    End Class

    Friend Class hq
        Public acq As String
    End Class

    Friend Class hr
        Public acr As String
    End Class

    Friend Class hs
        Public acs As String
    End Class

    Friend Class ht
        Public act As String
    End Class

    Friend Class hu
        Public acu As String
        Public acv As String
    End Class

    Friend Class hv
        Public acw As String
    End Class

    Friend Class hw
        Public acx As String
    End Class

    Friend Class hx
        Public acy As String
    End Class

    Friend Class hy
        Public acz As String
    End Class

    Friend Class hz
        Public ada As String
    End Class

    Friend Class ia
        Public adb As String
    End Class

    Friend Class ib
        Public adc As String
        Public ade As String
    End Class

    Friend Class ic
        Public adf As String
    End Class

    ''' <summary>
    ''' An unset adg reads as 0, which cannot be told apart from an assigned zero.
    ''' </summary>
    Friend Class ie
        Public adg As Integer
    End Class

    Friend Class ig
        Public adh As String
    End Class

    Friend Class ih
        Public adi As String
    End Class

    Friend Class ii
        Public adj As String
    End Class

    Friend Class ij
        Public adk As String
    End Class

    Friend Class ik
        Public adl As String
    End Class

    Friend Class il
        Public adm As String
        Public adn As String
    End Class

    Friend Class im
        Public ado As String
    End Class

    Friend Class io
        Public adp As String
    End Class

    Friend Class ip
        Public adq As Integer
    End Class

    Friend Class iq
        Public adr As Integer
    End Class

    Friend Class ir
        Public ads As String
    End Class

    Friend Class it
        Public adt As String
        Public adu As String
    End Class

    ''' <summary>
    ''' Instances pass by reference, so a change to adv, adw or adx is seen by every holder.
    ''' </summary>
    Friend Class iu
        Public adv As String
        Public adw As String
        Public adx As String
    End Class

    Friend Class iw
        Public ady As String
    End Class

#End Region

End Class
