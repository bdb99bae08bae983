' Hands the rich-text content of the form's numbered Rtf controls to doCon in three batches,
' together with each control's udtCon length and handle fields. putAtualizacaoRtfs sends the
' current Rtf strings as copies, while getRtfs passes the same properties without parentheses, so
' a ByRef parameter there can write back into the controls. Both methods use the same grouping:
' controls 1 to 15, 16 to 30 and 31 to 47, with Rtf6 absent from every call, and each third batch
' also carries stopCmd. Adding or removing a control means editing the matching argument list in
' both methods and keeping the pairs aligned.
Imports GreatMark
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports caSharp.ExtendedRichTextBox
Partial Public Class mConcorrente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the current contents of every listed control to doCon, one batch after another; the
    ''' controls themselves cannot be changed by these calls, though the udtCon fields, passed bare,
    ''' may be.
    ''' </summary>
    Private Sub putAtualizacaoRtfs()
        '-----------------------------------------------------------------------/
        '-- Internamente     = chamada                                         --/
        '-- Externamente     = ---                                             --/
        '-----------------------------------------------------------------------/

        With doCon
            ' Each (RtfN.Rtf) is parenthesized, which makes Visual Basic pass a temporary value
            ' rather than the property itself, so the call cannot alter the control. The arguments
            ' are fourteen pairs of RtfN text and lenRtfN for controls 1 to 15 without 6, then the
            ' fourteen hdlRtfN values in the same order.
            .atualizarRtfs1((Rtf1.Rtf), udtCon.lenRtf1, (Rtf2.Rtf), udtCon.lenRtf2, (Rtf3.Rtf), _
                            udtCon.lenRtf3, (Rtf4.Rtf), udtCon.lenRtf4, (Rtf5.Rtf), udtCon.lenRtf5, _
                            (Rtf7.Rtf), udtCon.lenRtf7, (Rtf8.Rtf), udtCon.lenRtf8, (Rtf9.Rtf), udtCon.lenRtf9, _
                            (Rtf10.Rtf), udtCon.lenRtf10, (Rtf11.Rtf), udtCon.lenRtf11, (Rtf12.Rtf), udtCon.lenRtf12, _
                            (Rtf13.Rtf), udtCon.lenRtf13, (Rtf14.Rtf), udtCon.lenRtf14, (Rtf15.Rtf), udtCon.lenRtf15, _
                            udtCon.hdlRtf1, udtCon.hdlRtf2, udtCon.hdlRtf3, udtCon.hdlRtf4, udtCon.hdlRtf5, _
                            udtCon.hdlRtf7, udtCon.hdlRtf8, udtCon.hdlRtf9, udtCon.hdlRtf10, udtCon.hdlRtf11, _
                            udtCon.hdlRtf12, udtCon.hdlRtf13, udtCon.hdlRtf14, udtCon.hdlRtf15)

            ' The second batch covers controls 16 to 30: fifteen text and length pairs followed by
            ' fifteen handles, where each handle's position must match its pair's position.
            .atualizarRtfs2((Rtf16.Rtf), udtCon.lenRtf16, (Rtf17.Rtf), udtCon.lenRtf17, (Rtf18.Rtf), udtCon.lenRtf18, _
                            (Rtf19.Rtf), udtCon.lenRtf19, (Rtf20.Rtf), udtCon.lenRtf20, (Rtf21.Rtf), udtCon.lenRtf21, _
                            (Rtf22.Rtf), udtCon.lenRtf22, (Rtf23.Rtf), udtCon.lenRtf23, (Rtf24.Rtf), udtCon.lenRtf24, _
                            (Rtf25.Rtf), udtCon.lenRtf25, (Rtf26.Rtf), udtCon.lenRtf26, (Rtf27.Rtf), udtCon.lenRtf27, _
                            (Rtf28.Rtf), udtCon.lenRtf28, (Rtf29.Rtf), udtCon.lenRtf29, (Rtf30.Rtf), udtCon.lenRtf30, _
                            udtCon.hdlRtf16, udtCon.hdlRtf17, udtCon.hdlRtf18, udtCon.hdlRtf19, udtCon.hdlRtf20, _
                            udtCon.hdlRtf21, udtCon.hdlRtf22, udtCon.hdlRtf23, udtCon.hdlRtf24, udtCon.hdlRtf25, _
                            udtCon.hdlRtf26, udtCon.hdlRtf27, udtCon.hdlRtf28, udtCon.hdlRtf29, udtCon.hdlRtf30)

            ' Unlike the first two batches, this one starts with the title handle and atualTit and
            ' ends with stopCmd. Between them come seventeen pairs for controls 31 to 47 and their
            ' seventeen handles.
            .atualizarRtfs3(udtCon.hdlTit, udtCon.atualTit, (Rtf31.Rtf), udtCon.lenRtf31, (Rtf32.Rtf), udtCon.lenRtf32, _
                            (Rtf33.Rtf), udtCon.lenRtf33, (Rtf34.Rtf), udtCon.lenRtf34, (Rtf35.Rtf), udtCon.lenRtf35, _
                            (Rtf36.Rtf), udtCon.lenRtf36, (Rtf37.Rtf), udtCon.lenRtf37, (Rtf38.Rtf), udtCon.lenRtf38, _
                            (Rtf39.Rtf), udtCon.lenRtf39, (Rtf40.Rtf), udtCon.lenRtf40, (Rtf41.Rtf), udtCon.lenRtf41, _
                            (Rtf42.Rtf), udtCon.lenRtf42, (Rtf43.Rtf), udtCon.lenRtf43, (Rtf44.Rtf), udtCon.lenRtf44, _
                            (Rtf45.Rtf), udtCon.lenRtf45, (Rtf46.Rtf), udtCon.lenRtf46, (Rtf47.Rtf), udtCon.lenRtf47, _
                            udtCon.hdlRtf31, udtCon.hdlRtf32, udtCon.hdlRtf33, udtCon.hdlRtf34, _
                            udtCon.hdlRtf35, udtCon.hdlRtf36, udtCon.hdlRtf37, udtCon.hdlRtf38, _
                            udtCon.hdlRtf39, udtCon.hdlRtf40, udtCon.hdlRtf41, udtCon.hdlRtf42, _
                            udtCon.hdlRtf43, udtCon.hdlRtf44, udtCon.hdlRtf45, udtCon.hdlRtf46, _
                            udtCon.hdlRtf47, stopCmd)
        End With
    End Sub

    ''' <summary>
    ''' Mirrors putAtualizacaoRtfs with the same three batches and the same argument order, but the
    ''' Rtf properties are passed bare.
    ''' </summary>
    Private Sub getRtfs()
        '-----------------------------------------------------------------------/
        '-- Internamente     = ---                                             --/
        '-- Externamente     = ---                                             --/
        '-----------------------------------------------------------------------/

        With doCon
            ' Without parentheses, a property given to a ByRef parameter is copied in and then
            ' assigned back after the call returns, so whatever value doCon leaves there replaces
            ' the control's content. With a ByVal parameter the control is left unchanged. Rtf6 is
            ' again left out.
            .readRtfs1(Rtf1.Rtf, udtCon.lenRtf1, Rtf2.Rtf, udtCon.lenRtf2, Rtf3.Rtf, udtCon.lenRtf3, _
                       Rtf4.Rtf, udtCon.lenRtf4, Rtf5.Rtf, udtCon.lenRtf5, Rtf7.Rtf, udtCon.lenRtf7, _
                       Rtf8.Rtf, udtCon.lenRtf8, Rtf9.Rtf, udtCon.lenRtf9, Rtf10.Rtf, udtCon.lenRtf10, _
                       Rtf11.Rtf, udtCon.lenRtf11, Rtf12.Rtf, udtCon.lenRtf12, Rtf13.Rtf, udtCon.lenRtf13, _
                       Rtf14.Rtf, udtCon.lenRtf14, Rtf15.Rtf, udtCon.lenRtf15, udtCon.hdlRtf1, udtCon.hdlRtf2, _
                       udtCon.hdlRtf3, udtCon.hdlRtf4, udtCon.hdlRtf5, udtCon.hdlRtf7, udtCon.hdlRtf8, _
                       udtCon.hdlRtf9, udtCon.hdlRtf10, udtCon.hdlRtf11, udtCon.hdlRtf12, udtCon.hdlRtf13, _
                       udtCon.hdlRtf14, udtCon.hdlRtf15)

            ' Covers the same fifteen controls and handles as the second update batch, in the same
            ' order.
            .ReadRtfs2(Rtf16.Rtf, udtCon.lenRtf16, Rtf17.Rtf, udtCon.lenRtf17, Rtf18.Rtf, udtCon.lenRtf18, _
                       Rtf19.Rtf, udtCon.lenRtf19, Rtf20.Rtf, udtCon.lenRtf20, Rtf21.Rtf, udtCon.lenRtf21, _
                       Rtf22.Rtf, udtCon.lenRtf22, Rtf23.Rtf, udtCon.lenRtf23, Rtf24.Rtf, udtCon.lenRtf24, _
                       Rtf25.Rtf, udtCon.lenRtf25, Rtf26.Rtf, udtCon.lenRtf26, Rtf27.Rtf, udtCon.lenRtf27, _
                       Rtf28.Rtf, udtCon.lenRtf28, Rtf29.Rtf, udtCon.lenRtf29, Rtf30.Rtf, udtCon.lenRtf30, _
                       udtCon.hdlRtf16, udtCon.hdlRtf17, udtCon.hdlRtf18, udtCon.hdlRtf19, udtCon.hdlRtf20, _
                       udtCon.hdlRtf21, udtCon.hdlRtf22, udtCon.hdlRtf23, udtCon.hdlRtf24, udtCon.hdlRtf25, _
                       udtCon.hdlRtf26, udtCon.hdlRtf27, udtCon.hdlRtf28, udtCon.hdlRtf29, udtCon.hdlRtf30)

            ' Passes controls 31 to 47 plus stopCmd, but unlike atualizarRtfs3 it passes no title
            ' handle or atualTit.
            .ReadRtfs3(Rtf31.Rtf, udtCon.lenRtf31, Rtf32.Rtf, udtCon.lenRtf32, Rtf33.Rtf, udtCon.lenRtf33, _
                       Rtf34.Rtf, udtCon.lenRtf34, Rtf35.Rtf, udtCon.lenRtf35, Rtf36.Rtf, udtCon.lenRtf36, _
                       Rtf37.Rtf, udtCon.lenRtf37, Rtf38.Rtf, udtCon.lenRtf38, Rtf39.Rtf, udtCon.lenRtf39, _
                       Rtf40.Rtf, udtCon.lenRtf40, Rtf41.Rtf, udtCon.lenRtf41, Rtf42.Rtf, udtCon.lenRtf42, _
                       Rtf43.Rtf, udtCon.lenRtf43, Rtf44.Rtf, udtCon.lenRtf44, Rtf45.Rtf, udtCon.lenRtf45, _
                       Rtf46.Rtf, udtCon.lenRtf46, Rtf47.Rtf, udtCon.lenRtf47, _
                       udtCon.hdlRtf31, udtCon.hdlRtf32, udtCon.hdlRtf33, udtCon.hdlRtf34, _
                       udtCon.hdlRtf35, udtCon.hdlRtf36, udtCon.hdlRtf37, udtCon.hdlRtf38, _
                       udtCon.hdlRtf39, udtCon.hdlRtf40, udtCon.hdlRtf41, udtCon.hdlRtf42, _
                       udtCon.hdlRtf43, udtCon.hdlRtf44, udtCon.hdlRtf45, udtCon.hdlRtf46, _
                       udtCon.hdlRtf47, stopCmd)
        End With
    End Sub
End Class
