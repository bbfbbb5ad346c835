''' <summary>
''' Records of the result file sent to the laboratory's information system (SIL), one line each,
''' fields separated by "|" and components by "^", in ASTM/HPRIM order:
''' H|delimiters|message id|password|sender|address|message type|telephone|characteristics|receiver|text|processing id|version|date and time
''' P|sequence|patient id (tube)|lab patient id|patient id 3|name^first name|maiden name|birth date (yyyyMMdd)
''' OBR|sequence|specimen id (tube)|instrument specimen id|test codes (code^code^...)
''' OBX|sequence|value type|test id (code-profile)|sub-id|value (percent^absolute)|units|ranges|abnormal flags|probability|nature|status|last normal date|access checks|observation date|producer|operator
''' C|sequence|source|comments|type
''' L|sequence|termination code|record count (L included)
''' </summary>
Public Class ASTM

    Public Function TRAME_H_RESU(ByVal emetteur As String, ByVal texte As String, ByVal version As String) As String
        Return String.Join("|", New String() {"H", "~^\&", "", "", emetteur, "", "", "", "", "", texte, "", version, Now.ToString("yyyyMMddHHmmss")})
    End Function

    Public Function TRAME_P_RESU(ByVal tube As String, ByVal nom As String, ByVal prenom As String, ByVal an As String, ByVal mois As String, ByVal jour As String) As String
        Return String.Join("|", New String() {"P", "1", tube, "", "", nom & "^" & prenom, "", an & Right("0" & mois, 2) & Right("0" & jour, 2)})
    End Function

    Public Function TRAME_OBR_RESU(ByVal tube As String, ByVal codes As String) As String
        Return String.Join("|", New String() {"OBR", "1", tube, "", codes})
    End Function

    Public Function TRAME_OBX_RESU(ByVal rang As Integer, ByVal typeValeur As String, ByVal code As String, ByVal valeur As String, ByVal operateur As String) As String
        Return String.Join("|", New String() {"OBX", rang.ToString, typeValeur, code, "", valeur, "", "", "", "", "", "", "", "", "", "", operateur})
    End Function

    Public Function TRAME_C_RESU(ByVal commentaires As String) As String
        Return String.Join("|", New String() {"C", "1", "L", commentaires, "G"})
    End Function

    Public Function TRAME_L_RESU(ByVal nombre As Integer) As String
        Return String.Join("|", New String() {"L", "1", "", nombre.ToString})
    End Function

End Class
