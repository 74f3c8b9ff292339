' Sets up a form for choosing and sizing a mould shape. On load it fills two dataset tables,
' filters the mould list to the current Tipo_Molde and seeds a 1000 by 1000 width and height. It
' caps each size at 6000 and copies them into the shape-specific fields before calling
' Select_Molde. TextaVal and Medidas turn the width, height and margin text boxes into the shared
' Base, Altura, Mrg and Alt fields, then reset margins and shape fields according to the code
' shown in the data repeater's current item. Most steps run inside Try blocks with empty Catch
' clauses, so a bad value stops the current step silently, and Option Strict Off lets numbers be
' assigned straight to Text properties.
Option Strict Off

Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Order matters here: Base is set in the width block before the height block calls TextaVal,
    ''' because Medidas inside it reads both Base and Altura.
    ''' </summary>
    Private Sub Tabelaformas3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Principal.Refresh()

        SUB_MOLDESTableAdapter.Fill(Me.BrirobexDataset.SUB_MOLDES)

        ' The binding source shows only MOLDES_LN rows whose CodigoCB equals the current
        ' Tipo_Molde; with Tipo_Molde 3 the filter text is CodigoCB = 3.
        MOLDESLNBindingSource.Filter = "CodigoCB = " & Tipo_Molde
        MOLDES_LNTableAdapter.Fill(Me.BrirobexDataset.MOLDES_LN)

        ' Only types 1 to 8 get a label; any other Tipo_Molde leaves LblMolde with its previous
        ' text.
        Select Case Tipo_Molde
            Case 1
                LblMolde.Text = "Circulo"
            Case 2
                LblMolde.Text = "Triangulo"
            Case 3
                LblMolde.Text = "Assotado"
            Case 4
                LblMolde.Text = "Elipse"
            Case 5
                LblMolde.Text = "Capela"
            Case 6
                LblMolde.Text = "Meia Lua"
            Case 7
                LblMolde.Text = "Losango"
            Case 8
                LblMolde.Text = "Cantos"
        End Select

        ' Both sizes start at 1000, so on load the IsNumeric checks below pass and neither cap at
        ' 6000 changes the value.
        TxtLargura.Text = 1000
        TxtAltura.Text = 1000

        '********************************** LARGURA **********************************
        If IsNumeric(TxtLargura.Text) Then
            ' Values above 6000 are capped, so a width of 7500 would become 6000 before it is
            ' stored in Base.
            If CDbl(TxtLargura.Text) > 6000 Then
                TxtLargura.Text = 6000
            End If
            Base = CDbl(TxtLargura.Text)
            If TxtLargura.Text.Length = 0 Then
                TxtLargura.Text = "0"
                TxtLargura.SelectAll()
            End If


            ' Type 7 starts with the left height equal to the full height and the right height at
            ' 0, while type 12 sets both AltEsq and AltDir to the full height.
            Select Case Tipo_Molde
                Case 5
                    M5_Altura.Text = TxtAltura.Text
                    M5_Base.Text = TxtLargura.Text
                Case 7
                    M7_AlturaEsq.Text = TxtAltura.Text
                    M7_AlturaDir.Text = 0
                Case 12
                    M12_Base.Text = TxtLargura.Text
                    AltEsq = CDbl(TxtAltura.Text)
                    AltDir = CDbl(TxtAltura.Text)
            End Select

            '********************************** ALTURA **********************************
            If IsNumeric(TxtAltura.Text) Then
                If CDbl(TxtAltura.Text) > 6000 Then
                    TxtAltura.Text = 6000
                End If
                Altura = CDbl(TxtAltura.Text)
                ' TextaVal runs only after Altura and Base are set, since Medidas inside it uses
                ' both; any exception it raises is ignored and loading continues.
                Try
                    TextaVal()
                Catch
                End Try
                If TxtAltura.Text.Length = 0 Then
                    TxtAltura.Text = "0"
                    TxtAltura.SelectAll()
                End If

                If IsNumeric(TxtLargura.Text) Then
                    Base = CDbl(TxtLargura.Text)
                Else
                    TxtLargura.Text = 0
                End If
                If TxtLargura.Text.Length = 0 Then
                    TxtLargura.Text = "0"
                    TxtLargura.SelectAll()
                End If

                ' Types 1 and 2 take the smaller side so the shape fits the area: with Base 1200
                ' and Altura 800, type 1 gets a diameter of 800 and type 2 a radius of 400.
                Select Case Tipo_Molde
                    Case 1
                        If Altura > Base Then
                            M1_Diametro.Text = Base
                        Else
                            M1_Diametro.Text = Altura
                        End If

                    Case 2
                        If Altura > Base Then
                            M2_Raio.Text = Base / 2
                        Else
                            M2_Raio.Text = Altura / 2
                        End If

                    Case 5
                        M5_Altura.Text = TxtAltura.Text
                        M5_Base.Text = TxtLargura.Text


                End Select
                ' Reached only when both the width and the height text are numeric.
                Select_Molde()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Medidas updates margins and shape fields first, then Draw receives the width and height
    ''' rounded to integers by CInt; any exception from Draw is discarded.
    ''' </summary>
    Private Sub TextaVal()
        Medidas()
        Try
            Draw(CInt(TxtLargura.Text), CInt(TxtAltura.Text))
        Catch err As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A non-numeric margin box is reset to 0 while its Mrg field keeps its earlier value, so each
    ''' field changes only when its box holds a number.
    ''' </summary>
    Private Sub Medidas()
        Try
            If IsNumeric(TxtTop.Text) Then
                MrgTop = CDbl(TxtTop.Text)
            Else
                TxtTop.Text = 0
            End If
            If IsNumeric(TxtBot.Text) Then
                MrgBot = CDbl(TxtBot.Text)
            Else
                TxtBot.Text = 0
            End If
            If IsNumeric(TxtEsq.Text) Then
                MrgEsq = CDbl(TxtEsq.Text)
            Else
                TxtEsq.Text = 0
            End If
            If IsNumeric(TxtDir.Text) Then
                MrgDir = CDbl(TxtDir.Text)
            Else
                TxtDir.Text = 0
            End If

            Try
                ' The branch is chosen from the text of the first control in the repeater's
                ' current item, compared as a string; if there is no current item the inner Catch
                ' skips every branch.
                Dim Codigo As String = DataRepeater1.CurrentItem.Controls.Item(0).Text

                '********************************** DIAMETRO **********************************
                If Codigo = "1" Or Codigo = "2" Or Codigo = "3" Or Codigo = "4" Then
                    ' Centres the cut-out with the top margin rounded down. The bottom margin takes
                    ' the rest. For example, with Altura 1001 and Diametro 300 the top is 350 and
                    ' the bottom is 351.
                    TxtTop.Text = Int((Altura - Diametro) / 2)
                    TxtBot.Text = (Altura - (Diametro)) - Int((Altura - Diametro) / 2)
                    ' Works like the top and bottom pair: the left side is rounded down and the
                    ' right side takes the rest.
                    TxtEsq.Text = Int((Base - (Diametro)) / 2)
                    TxtDir.Text = (Base - (Diametro)) - Int((Base - (Diametro)) / 2)
                    ' The margin boxes written above were already read into the Mrg fields at the
                    ' start of this call, so the centred values reach those fields on the next
                    ' call of Medidas.
                    AltDir = Altura
                    AltEsq = Altura
                    '********************************** CAPELA ***************************
                ElseIf Codigo = "5" Or Codigo = "6" Then
                    TxtTop.Text = 0
                    TxtBot.Text = 0
                    TxtEsq.Text = 0
                    TxtDir.Text = 0
                    AltEsq = Altura
                    AltDir = Altura
                    M5_Altura.Text = Altura
                    M5_Base.Text = Base
                    '********************************** LOSANGO Angulos ***************************
                ElseIf Codigo = "7" Or Codigo = "8" Then
                    ' A side height above Altura is cut back to the height text, and only then is
                    ' AltEsq or AltDir updated; a height within range leaves the matching Alt
                    ' field unchanged. A non-numeric entry makes CInt throw, and the inner Catch
                    ' skips the rest of the branch.
                    If CInt(M7_AlturaEsq.Text) > Altura Then
                        M7_AlturaEsq.Text = TxtAltura.Text
                        AltEsq = (CDbl(M7_AlturaEsq.Text))
                    End If
                    If CInt(M7_AlturaDir.Text) > Altura Then
                        M7_AlturaDir.Text = TxtAltura.Text
                        AltDir = (CDbl(M7_AlturaDir.Text))
                    End If

                    TxtEsq.Text = 0
                    TxtDir.Text = 0
                    TxtBot.Text = 0
                    M7_Base.Text = Base
                    ' The top margin is the gap above the taller side: with Altura 1000, left 800
                    ' and right 600, MrgTop becomes 200. The top box itself is not cleared here,
                    ' unlike the other three.
                    If CInt(M7_AlturaEsq.Text) > CInt(M7_AlturaDir.Text) Then
                        MrgTop = Altura - CInt(M7_AlturaEsq.Text)
                    Else
                        MrgTop = Altura - CInt(M7_AlturaDir.Text)
                    End If

                    '********************************** QUADRADO **********************************
                ElseIf Codigo = "9" Or Codigo = "10" Or Codigo = "11" Then
                    '********************************** ARCO ALTO **********************************
                ElseIf Codigo = "12" Then
                    ' Left, right and bottom margin boxes are cleared and M12_Altura follows the
                    ' height text box.
                    TxtEsq.Text = 0
                    TxtDir.Text = 0
                    TxtBot.Text = 0
                    M12_Altura.Text = TxtAltura.Text
                    If CInt(M12_Raio.Text) * 2 < Base Then
                        Exit Sub
                    End If
                    '********************************** ARCO SIMETRICO **********************************
                ElseIf Codigo = "13" Or Codigo = "14" Or Codigo = "15" Or Codigo = "16" Or Codigo = "17" Or Codigo = "18" Then
                    '********************************** SEMICIRCULO ESQUERDA **********************************
                ElseIf Codigo = "19" Then
                    ' Same pattern as the Losango branch but on widths against Base: a top or
                    ' bottom width wider than Base is cut to the width text, and AltEsq or AltDir
                    ' takes that value.
                    If CInt(M19_LargSup.Text) > Base Then
                        M19_LargSup.Text = TxtLargura.Text
                        AltEsq = (CDbl(M19_LargSup.Text))
                    End If
                    If CInt(M19_LargInf.Text) > Base Then
                        M19_LargInf.Text = TxtLargura.Text
                        AltDir = (CDbl(M19_LargInf.Text))
                    End If

                    TxtEsq.Text = 0
                    TxtTop.Text = 0
                    TxtBot.Text = 0
                    M19_Altura.Text = Altura
                    ' The right margin is the space beside the wider edge: with Base 1200, top
                    ' width 900 and bottom width 1000, MrgDir becomes 200.
                    If CInt(M19_LargSup.Text) > CInt(M19_LargInf.Text) Then
                        MrgDir = Base - CInt(M19_LargSup.Text)
                    Else
                        MrgDir = Base - CInt(M19_LargInf.Text)
                    End If

                    '********************************** SEMICIRCULO DIREITA **********************************
                ElseIf Codigo = "20" Or Codigo = "21" Then
                    '********************************** 1/4 circulo inferior esquerdo **********************************
                ElseIf Codigo = "22" Then
                    ' Mirrors the code 19 branch: the widths are capped the same way, but the
                    ' right margin box is cleared and the leftover space goes to the left margin.
                    If CInt(M22_LargSup.Text) > Base Then
                        M22_LargSup.Text = TxtLargura.Text
                        AltEsq = (CDbl(M22_LargSup.Text))
                    End If
                    If CInt(M22_LargInf.Text) > Base Then
                        M22_LargInf.Text = TxtLargura.Text
                        AltDir = (CDbl(M22_LargInf.Text))
                    End If

                    TxtDir.Text = 0
                    TxtTop.Text = 0
                    TxtBot.Text = 0
                    M22_Altura.Text = Altura
                    ' With Base 1200, top width 1100 and bottom width 700, MrgEsq becomes 100.
                    If CInt(M22_LargSup.Text) > CInt(M22_LargInf.Text) Then
                        MrgEsq = Base - CInt(M22_LargSup.Text)
                    Else
                        MrgEsq = Base - CInt(M22_LargInf.Text)
                    End If

                    '********************************** 1/4 circulo inferior direito **********************************
                ElseIf Codigo = "23" Or Codigo = "24" Then
                    '********************************** 1/4 circulo superior esquerdo **********************************
                ElseIf Codigo = "25" Then

                    '********************************** 1/4 circulo superior direito **********************************
                ElseIf Codigo = "26" Then

                    '********************************** TREAPEZIO SUPERIOR ESOUERDO *********************************
                ElseIf Codigo = "27" Then

                    '********************************** TREAPEZIO SUPERIOR DIREITO *********************************
                ElseIf Codigo = "28" Then

                    '********************************** TREAPEZIO INFERIOR ESQUERDO *********************************
                ElseIf Codigo = "29" Then

                    '********************************** TREAPEZIO INFERIOR DIREITO *********************************
                ElseIf Codigo = "30" Then

                    '********************************** TREAPEZIO DIREITO SUPERIOR ESQUERDO *********************************
                ElseIf Codigo = "31" Then

                    '********************************** TREAPEZIO DIREITO SUPERIOR DIREITO *********************************
                ElseIf Codigo = "32" Then

                    '********************************** TREAPEZIO DIREITO INFERIOR ESQUERDO *********************************
                ElseIf Codigo = "33" Then

                    '********************************** TREAPEZIO DIREITO INFERIOR DIREITO *********************************
                ElseIf Codigo = "34" Then

                    '********************************** DODECAGONO *********************************
                ElseIf Codigo = "35" Then

                    '********************************** PENTAGONO LIVRE *********************************
                ElseIf Codigo = "36" Then

                    '********************************** TENDIDO LIVRE *********************************
                ElseIf Codigo = "37" Then

                    '********************************** TENDIDO *********************************
                ElseIf Codigo = "38" Then

                    '********************************** TERMICO *********************************
                ElseIf Codigo = "39" Then

                    '********************************** ASOTADO *********************************
                ElseIf Codigo = "40" Then

                    '********************************** ASOTADO 2 DIAMATROS *********************************
                ElseIf Codigo = "41" Then

                    '********************************** CAPELA ASOTADO DIREITO *********************************
                ElseIf Codigo = "42" Then

                    '********************************** CAPELA ASOTADO ESQUERDO *********************************
                ElseIf Codigo = "43" Then

                End If
            Catch
            End Try
        Catch
        End Try
    End Sub


End Class
