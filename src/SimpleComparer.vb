' Sorts AvaliacaoCriterioED items alphabetically by the description of whichever fiscal criterion
' each item carries, wherever a non-generic IComparer is accepted, such as ArrayList.Sort or
' Array.Sort. Each side picks its key by testing six criterion properties in a fixed order:
' CriterioFiscCreden, CriterioFiscCrd, CriterioFiscHab, CriterioFiscVei, CriterioFiscDenun,
' CriterioFiscFpt. It takes the Descricao of the first one that is not Nothing. The outer If chain
' chooses x's criterion and the inner chain chooses y's, so the thirty-six Return lines cover
' every pairing of the two choices.
Imports System.Collections
''' <summary>
''' Holds no fields, so one instance can be reused across any number of sorts.
''' </summary>
Public Class SimpleComparer
    Implements IComparer
    ''' <summary>
    ''' Both arguments are cast with CType to AvaliacaoCriterioED, so any other type throws
    ''' InvalidCastException, and a Nothing argument throws NullReferenceException at the first
    ''' property read. Only one criterion per item is ever looked at: if an item holds both
    ''' CriterioFiscCrd "B" and CriterioFiscHab "A", its key is "B". The sign follows StrComp:
    ''' negative puts x first, positive puts y first, zero means equal.
    ''' </summary>
    Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        'Compare objects here and assign a return value
        If (CType(x, AvaliacaoCriterioED).CriterioFiscCreden IsNot Nothing) Then
            ' y is tested in the same priority order as x, which keeps each item's key the same
            ' whichever side of the call it is on; reordering only one chain would give an item
            ' two different keys.
            If (CType(y, AvaliacaoCriterioED).CriterioFiscCreden IsNot Nothing) Then
                ' StrComp gives -1, 0 or 1 and compares by character code (Binary, its default),
                ' so "Zeta" sorts before "alfa". A Descricao of Nothing is treated as an empty
                ' string, so it sorts first rather than throwing.
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCreden.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCreden.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscCrd IsNot Nothing) Then
                ' Criteria of different kinds are compared by description alone, with no grouping
                ' by kind. An x whose CriterioFiscCreden reads "Vistoria" sorts after a y whose
                ' CriterioFiscCrd reads "Cadastro", because StrComp returns 1.
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCreden.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCrd.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscHab IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCreden.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscHab.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscVei IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCreden.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscVei.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscDenun IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCreden.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscDenun.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscFpt IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCreden.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscFpt.Descricao)
            Else

            End If
        ElseIf (CType(x, AvaliacaoCriterioED).CriterioFiscCrd IsNot Nothing) Then
            ' Reached only when x.CriterioFiscCreden is Nothing; y is still tested from
            ' CriterioFiscCreden down, so y's key is chosen independently of which property x
            ' used.
            If (CType(y, AvaliacaoCriterioED).CriterioFiscCreden IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCrd.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCreden.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscCrd IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCrd.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCrd.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscHab IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCrd.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscHab.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscVei IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCrd.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscVei.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscDenun IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCrd.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscDenun.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscFpt IsNot Nothing) Then
                ' Worked case: x has only CriterioFiscCrd with Descricao "Norma" and y has only
                ' CriterioFiscFpt with Descricao "Multa". All five earlier tests on y fail, this
                ' line runs StrComp("Norma", "Multa"), gets 1, and x is placed after y.
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscCrd.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscFpt.Descricao)
            Else

            End If
        ElseIf (CType(x, AvaliacaoCriterioED).CriterioFiscHab IsNot Nothing) Then
            If (CType(y, AvaliacaoCriterioED).CriterioFiscCreden IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscHab.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCreden.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscCrd IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscHab.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCrd.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscHab IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscHab.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscHab.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscVei IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscHab.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscVei.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscDenun IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscHab.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscDenun.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscFpt IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscHab.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscFpt.Descricao)
            Else

            End If
        ElseIf (CType(x, AvaliacaoCriterioED).CriterioFiscVei IsNot Nothing) Then
            ' The Vei, Denun and Fpt branches repeat the same six inner tests; only the x-side
            ' property whose Descricao is read changes.
            If (CType(y, AvaliacaoCriterioED).CriterioFiscCreden IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscVei.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCreden.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscCrd IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscVei.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCrd.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscHab IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscVei.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscHab.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscVei IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscVei.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscVei.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscDenun IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscVei.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscDenun.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscFpt IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscVei.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscFpt.Descricao)
            Else
            End If
        ElseIf (CType(x, AvaliacaoCriterioED).CriterioFiscDenun IsNot Nothing) Then
            If (CType(y, AvaliacaoCriterioED).CriterioFiscCreden IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscDenun.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCreden.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscCrd IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscDenun.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCrd.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscHab IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscDenun.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscHab.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscVei IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscDenun.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscVei.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscDenun IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscDenun.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscDenun.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscFpt IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscDenun.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscFpt.Descricao)
            Else
            End If
        ElseIf (CType(x, AvaliacaoCriterioED).CriterioFiscFpt IsNot Nothing) Then
            ' Fpt is x's last fallback; if it is Nothing too, x has no key and control drops to
            ' the empty outer Else.
            If (CType(y, AvaliacaoCriterioED).CriterioFiscCreden IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscFpt.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCreden.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscCrd IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscFpt.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscCrd.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscHab IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscFpt.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscHab.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscVei IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscFpt.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscVei.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscDenun IsNot Nothing) Then
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscFpt.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscDenun.Descricao)
            ElseIf (CType(y, AvaliacaoCriterioED).CriterioFiscFpt IsNot Nothing) Then
                ' Last of the thirty-six pairings. When y carries none of the six criteria, or x
                ' carries none, an empty Else falls through to End Function with no Return. A
                ' Visual Basic Integer function then yields 0, so such an item counts as equal to
                ' whatever it is compared with.
                Return StrComp(CType(x, AvaliacaoCriterioED).CriterioFiscFpt.Descricao, CType(y, AvaliacaoCriterioED).CriterioFiscFpt.Descricao)
            Else
            End If
        Else
        End If

    End Function
End Class
