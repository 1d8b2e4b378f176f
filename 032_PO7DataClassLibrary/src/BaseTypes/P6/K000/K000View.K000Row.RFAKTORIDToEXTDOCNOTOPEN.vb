Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports Lib04.LocMsg

Namespace BaseTypes.P6.K000
    ''' <summary>
    ''' IK000
    ''' </summary>
    Partial Public Class K000View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class K000Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class K000Row
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' IK000.RFAKTORID
                ''' </summary>
                Public Property RFAKTORID As String
                    Get
                        ' Finds the column by casting the row's _container to K000View.K000Table
                        ' on each read, then calls Get(Of String) on that column. If _container
                        ' holds any other table type, DirectCast throws InvalidCastException. If
                        ' it is Nothing, reading RFAKTORIDColumn throws NullReferenceException. So
                        ' the row has to be attached to a K000Table before this property is
                        ' touched.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).RFAKTORIDColumn)
                    End Get
                    Set(value As String)
                        ' Writes through the same RFAKTORIDColumn that the getter reads, so a
                        ' value set here is what the getter asks Get for next. The String is
                        ' passed on unchanged: no trimming, length check or Nothing check happens
                        ' in this accessor.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).RFAKTORIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AKOSSUMJ03
                ''' </summary>
                Public Property AKOSSUMJ03 As Integer
                    Get
                        ' Typed read through AKOSSUMJ03Column. The type argument Integer matches
                        ' the declared property type, so the result needs no conversion here.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AKOSSUMJ03Column)
                    End Get
                    Set(value As Integer)
                        ' Sends the Int32 value as is. Negative numbers and zero reach Set(Of
                        ' Integer) like any other value, because this accessor enforces no range.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AKOSSUMJ03Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.TERPRE
                ''' </summary>
                Public Property TERPRE As String
                    Get
                        ' The cast is repeated on every access and nothing is cached in the row.
                        ' If _container is replaced, the next read uses the TERPREColumn of the
                        ' new table.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).TERPREColumn)
                    End Get
                    Set(value As String)
                        ' Set(Of String) receives exactly what the caller assigned. Because String
                        ' is a reference type, that can be Nothing as well as an empty or
                        ' non-empty string.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).TERPREColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FLGSUPSAVEDLG
                ''' </summary>
                Public Property FLGSUPSAVEDLG As Integer
                    Get
                        ' FLGSUPSAVEDLG is exposed as Integer. Any value stored in the column
                        ' comes back through Get(Of Integer), and any conversion is left to Get.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FLGSUPSAVEDLGColumn)
                    End Get
                    Set(value As Integer)
                        ' Same column member as the getter. Renaming FLGSUPSAVEDLGColumn on the
                        ' table means changing both accessors, or the file stops compiling.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FLGSUPSAVEDLGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FOBRKTXADRS
                ''' </summary>
                Public Property FOBRKTXADRS As String
                    Get
                        ' Reads FOBRKTXADRS as String through the table's column descriptor.
                        ' Get(Of String) decides what comes back for an unset cell.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).FOBRKTXADRSColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the assigned String without inspecting it, so any formatting
                        ' rule for this column has to be applied by the caller or inside Set.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).FOBRKTXADRSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGNRBEIUR
                ''' </summary>
                Public Property RGNRBEIUR As Integer
                    Get
                        ' Integer read via RGNRBEIURColumn. DirectCast performs no conversion, so
                        ' only a container whose runtime type is K000Table or derives from it
                        ' passes.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGNRBEIURColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Int32 unchanged. Every Integer value, from Integer.MinValue
                        ' to Integer.MaxValue, is forwarded the same way.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGNRBEIURColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.EINDKENNZK095
                ''' </summary>
                Public Property EINDKENNZK095 As Integer
                    Get
                        ' EINDKENNZK095Column is looked up on the owning table for each read
                        ' rather than kept in a field of the row.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).EINDKENNZK095Column)
                    End Get
                    Set(value As Integer)
                        ' Integer write into EINDKENNZK095Column. This accessor makes no bounds or
                        ' flag-value check.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).EINDKENNZK095Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGNRPZLNG
                ''' </summary>
                Public Property RGNRPZLNG As Double
                    Get
                        ' RGNRPZLNG is typed Double, so the read uses Get(Of Double). Changing the
                        ' property type would also require changing this type argument so the two
                        ' stay aligned.
                        Return Me.Get(Of Double)(DirectCast(_container, K000View.K000Table).RGNRPZLNGColumn)
                    End Get
                    Set(value As Double)
                        ' The Double is passed through unrounded. Fractional values, negatives and
                        ' special values such as NaN are not filtered here.
                        Me.Set(Of Double)(DirectCast(_container, K000View.K000Table).RGNRPZLNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.TAXZHLZIELRGDT
                ''' </summary>
                Public Property TAXZHLZIELRGDT As Integer
                    Get
                        ' Reads TAXZHLZIELRGDT through Get(Of Integer) on its column. The table
                        ' cast can fail in the same ways as for the other properties of this row.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).TAXZHLZIELRGDTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into TAXZHLZIELRGDTColumn with no adjustment.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).TAXZHLZIELRGDTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIERLZUL
                ''' </summary>
                Public Property FRIERLZUL As Integer
                    Get
                        ' Integer column read. The table reference comes from _container, which
                        ' this accessor uses without checking for Nothing.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIERLZULColumn)
                    End Get
                    Set(value As Integer)
                        ' Assignment goes straight to Set(Of Integer). Whether an unchanged value
                        ' is still recorded as a change is decided by Set, not here.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIERLZULColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AKTEC09EINSTUFIG
                ''' </summary>
                Public Property AKTEC09EINSTUFIG As Integer
                    Get
                        ' Typed Integer read of AKTEC09EINSTUFIG through the owning K000Table's
                        ' column member.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AKTEC09EINSTUFIGColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to the same column the getter reads. The two
                        ' accessors only differ in direction.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AKTEC09EINSTUFIGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FOBRSRG
                ''' </summary>
                Public Property FOBRSRG As String
                    Get
                        ' String read through FOBRSRGColumn. No default is substituted in this
                        ' accessor when the stored value is empty.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).FOBRSRGColumn)
                    End Get
                    Set(value As String)
                        ' Passes the String along without copying or normalizing it inside this
                        ' property.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).FOBRSRGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.K499LNG
                ''' </summary>
                Public Property K499LNG As Double
                    Get
                        ' K499LNG is declared Double, matching the type argument of Get here. A
                        ' mismatch would change which generic instantiation of Get is used.
                        Return Me.Get(Of Double)(DirectCast(_container, K000View.K000Table).K499LNGColumn)
                    End Get
                    Set(value As Double)
                        ' Double written unchanged, for example 12.5 reaches Set(Of Double) as
                        ' 12.5, since no rounding step occurs.
                        Me.Set(Of Double)(DirectCast(_container, K000View.K000Table).K499LNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.K499UCASE
                ''' </summary>
                Public Property K499UCASE As Integer
                    Get
                        ' K499UCASE is read as Integer. Interpreting its values is left to the
                        ' callers.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).K499UCASEColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into K499UCASEColumn. Any value is accepted at this
                        ' level.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).K499UCASEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ADRHINKEINEZUW
                ''' </summary>
                Public Property ADRHINKEINEZUW As Integer
                    Get
                        ' Integer read through ADRHINKEINEZUWColumn after casting the container to
                        ' the nested table type K000View.K000Table.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).ADRHINKEINEZUWColumn)
                    End Get
                    Set(value As Integer)
                        ' Sets ADRHINKEINEZUW with the caller's Integer, with no checks in
                        ' between.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).ADRHINKEINEZUWColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.SECIDAMTNB
                ''' </summary>
                Public Property SECIDAMTNB As String
                    Get
                        ' String value read via SECIDAMTNBColumn. The result is whatever Get(Of
                        ' String) yields for that cell.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).SECIDAMTNBColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String, including Nothing or an empty string, to Set(Of
                        ' String) for this column.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).SECIDAMTNBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGCPYVORL
                ''' </summary>
                Public Property RGCPYVORL As Integer
                    Get
                        ' Reads RGCPYVORL as Integer through the table's column descriptor.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGCPYVORLColumn)
                    End Get
                    Set(value As Integer)
                        ' Integer write. This property does no range check of its own.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGCPYVORLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.K08PARTIALERTRISIKO
                ''' </summary>
                Public Property K08PARTIALERTRISIKO As Integer
                    Get
                        ' K08PARTIALERTRISIKO read through Get(Of Integer). The column member name
                        ' is the property name with Column appended.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).K08PARTIALERTRISIKOColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes to K08PARTIALERTRISIKOColumn, the same member used by the getter.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).K08PARTIALERTRISIKOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.DT2ADT
                ''' </summary>
                Public Property DT2ADT As Integer
                    Get
                        ' DT2ADT is exposed as Integer, so any Int32 stored in the column is
                        ' handed back unchanged by this accessor.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).DT2ADTColumn)
                    End Get
                    Set(value As Integer)
                        ' Passes the Integer straight to Set(Of Integer) for DT2ADTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).DT2ADTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.C11C12
                ''' </summary>
                Public Property C11C12 As Integer
                    Get
                        ' C11C12 is read as Integer, while C11C12FKT below is a separate String
                        ' column. The two are stored and read independently.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).C11C12Column)
                    End Get
                    Set(value As Integer)
                        ' Writing C11C12 does not touch C11C12FKT. Each setter affects only its
                        ' own column.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).C11C12Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.C11C12FKT
                ''' </summary>
                Public Property C11C12FKT As String
                    Get
                        ' String read of C11C12FKT through its own column descriptor on the table.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).C11C12FKTColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to C11C12FKTColumn with no validation.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).C11C12FKTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.TERGESTRWEINOT
                ''' </summary>
                Public Property TERGESTRWEINOT As Integer
                    Get
                        ' Integer read through TERGESTRWEINOTColumn. The cast to K000Table is
                        ' performed again on this call.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).TERGESTRWEINOTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into TERGESTRWEINOTColumn unchanged.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).TERGESTRWEINOTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIUZAUSLISTE
                ''' </summary>
                Public Property FRIUZAUSLISTE As Integer
                    Get
                        ' Reads FRIUZAUSLISTE as Integer via Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIUZAUSLISTEColumn)
                    End Get
                    Set(value As Integer)
                        ' The assigned Integer goes to Set as is. Zero and negative values are not
                        ' treated specially here.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIUZAUSLISTEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.EMAILBPP
                ''' </summary>
                Public Property EMAILBPP As String
                    Get
                        ' EMAILBPP is read as a String, and no address format check is made by
                        ' this accessor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).EMAILBPPColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String without checking its format or length.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).EMAILBPPColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIERLKEWEI
                ''' </summary>
                Public Property FRIERLKEWEI As String
                    Get
                        ' FRIERLKEWEI is a String column, unlike most FRI-prefixed properties
                        ' here, which are Integer. Callers must use the String accessors.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).FRIERLKEWEIColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into FRIERLKEWEIColumn without alteration.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).FRIERLKEWEIColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.IDSTERMANL
                ''' </summary>
                Public Property IDSTERMANL As String
                    Get
                        ' String read through IDSTERMANLColumn on the owning table.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).IDSTERMANLColumn)
                    End Get
                    Set(value As String)
                        ' Passes the String to Set(Of String) for IDSTERMANLColumn.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).IDSTERMANLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.DOMEARTGRAF
                ''' </summary>
                Public Property DOMEARTGRAF As String
                    Get
                        ' DOMEARTGRAF is read as String through its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).DOMEARTGRAFColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String unchanged into DOMEARTGRAFColumn.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).DOMEARTGRAFColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGSTONOCHNG
                ''' </summary>
                Public Property RGSTONOCHNG As Integer
                    Get
                        ' Integer read of RGSTONOCHNG. The stored value is returned without
                        ' interpretation.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGSTONOCHNGColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to RGSTONOCHNGColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGSTONOCHNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIKEINLISTREI
                ''' </summary>
                Public Property FRIKEINLISTREI As Integer
                    Get
                        ' Reads FRIKEINLISTREI via Get(Of Integer) on the column held by the
                        ' K000Table.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIKEINLISTREIColumn)
                    End Get
                    Set(value As Integer)
                        ' Integer assignment passed through with no range check.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIKEINLISTREIColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.INTERVALLTIMER
                ''' </summary>
                Public Property INTERVALLTIMER As Double
                    Get
                        ' INTERVALLTIMER is a Double property, so fractional values survive the
                        ' round trip through Get and Set in this accessor pair.
                        Return Me.Get(Of Double)(DirectCast(_container, K000View.K000Table).INTERVALLTIMERColumn)
                    End Get
                    Set(value As Double)
                        ' Writes the Double unchanged. A value such as 0.25 is not truncated to an
                        ' integer here.
                        Me.Set(Of Double)(DirectCast(_container, K000View.K000Table).INTERVALLTIMERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.VERPROBC16
                ''' </summary>
                Public Property VERPROBC16 As Integer
                    Get
                        ' VERPROBC16 read as Integer, independent of VERPROBC17 further down,
                        ' which has its own column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).VERPROBC16Column)
                    End Get
                    Set(value As Integer)
                        ' Writes only VERPROBC16Column. VERPROBC17 is not affected.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).VERPROBC16Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ADRBLLKONTR
                ''' </summary>
                Public Property ADRBLLKONTR As Integer
                    Get
                        ' Integer read through ADRBLLKONTRColumn.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).ADRBLLKONTRColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer into ADRBLLKONTRColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).ADRBLLKONTRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ADRBLLID
                ''' </summary>
                Public Property ADRBLLID As String
                    Get
                        ' ADRBLLID is read as String, while ADRBLLKONTR above is an Integer stored
                        ' in a separate column.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).ADRBLLIDColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String to ADRBLLIDColumn without validating its content.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).ADRBLLIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.KOMUMASKSEND
                ''' </summary>
                Public Property KOMUMASKSEND As String
                    Get
                        ' KOMUMASKSEND is read as String through its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).KOMUMASKSENDColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to Set(Of String) for KOMUMASKSENDColumn.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).KOMUMASKSENDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.KOMUSTATUS
                ''' </summary>
                Public Property KOMUSTATUS As String
                    Get
                        ' String read of KOMUSTATUS. Any allowed set of values is not enforced in
                        ' this accessor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).KOMUSTATUSColumn)
                    End Get
                    Set(value As String)
                        ' Any String, including Nothing, is passed on to Set for KOMUSTATUSColumn.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).KOMUSTATUSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.LKOSMUSTERID
                ''' </summary>
                Public Property LKOSMUSTERID As String
                    Get
                        ' Reads LKOSMUSTERID as String via the owning table's column member.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).LKOSMUSTERIDColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into LKOSMUSTERIDColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).LKOSMUSTERIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGMITNRNODEL
                ''' </summary>
                Public Property RGMITNRNODEL As Integer
                    Get
                        ' Integer read through RGMITNRNODELColumn.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGMITNRNODELColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to RGMITNRNODELColumn with no checks.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGMITNRNODELColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIANZVGL
                ''' </summary>
                Public Property FRIANZVGL As Integer
                    Get
                        ' FRIANZVGL is read as Integer. No minimum or maximum is applied here.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIANZVGLColumn)
                    End Get
                    Set(value As Integer)
                        ' The Integer is written as given, for example 0 or -1 reach Set
                        ' unchanged.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIANZVGLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AKOSINFADRS
                ''' </summary>
                Public Property AKOSINFADRS As Integer
                    Get
                        ' Reads AKOSINFADRS through Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AKOSINFADRSColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into AKOSINFADRSColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AKOSINFADRSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.WDOPTIONS
                ''' </summary>
                Public Property WDOPTIONS As String
                    Get
                        ' WDOPTIONS is held as a single String value. This accessor does not parse
                        ' or split it.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).WDOPTIONSColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the whole String to WDOPTIONSColumn. Any internal structure is
                        ' the caller's concern.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).WDOPTIONSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.LKOSMUIDGEBO
                ''' </summary>
                Public Property LKOSMUIDGEBO As String
                    Get
                        ' String read of LKOSMUIDGEBO through its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).LKOSMUIDGEBOColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String to LKOSMUIDGEBOColumn without alteration.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).LKOSMUIDGEBOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.WKURSLKOS2RG
                ''' </summary>
                Public Property WKURSLKOS2RG As Integer
                    Get
                        ' Integer read via WKURSLKOS2RGColumn after the usual container cast.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).WKURSLKOS2RGColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to WKURSLKOS2RGColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).WKURSLKOS2RGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.EUSTEUERIDOPT
                ''' </summary>
                Public Property EUSTEUERIDOPT As Integer
                    Get
                        ' EUSTEUERIDOPT is read as Integer, separate from EUSTEUERIDOBL, which has
                        ' its own column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).EUSTEUERIDOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes only EUSTEUERIDOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).EUSTEUERIDOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AUTOWFSTFRST
                ''' </summary>
                Public Property AUTOWFSTFRST As Integer
                    Get
                        ' Reads AUTOWFSTFRST as Integer. The AUTOWFST-prefixed properties each map
                        ' to their own column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTFRSTColumn)
                    End Get
                    Set(value As Integer)
                        ' Integer write to AUTOWFSTFRSTColumn. Sibling AUTOWFST columns are
                        ' untouched.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTFRSTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIERMUZANM
                ''' </summary>
                Public Property FRIERMUZANM As Integer
                    Get
                        ' Integer read through FRIERMUZANMColumn.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIERMUZANMColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to FRIERMUZANMColumn with no range check.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIERMUZANMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRISTRIKETHROUGH
                ''' </summary>
                Public Property FRISTRIKETHROUGH As Integer
                    Get
                        ' FRISTRIKETHROUGH read via Get(Of Integer) on the owning table's column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRISTRIKETHROUGHColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer unchanged into FRISTRIKETHROUGHColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRISTRIKETHROUGHColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AUTOWFSTC17
                ''' </summary>
                Public Property AUTOWFSTC17 As Integer
                    Get
                        ' Reads AUTOWFSTC17 as Integer through its own column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTC17Column)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer into AUTOWFSTC17Column.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTC17Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AUTOWFSTADRS
                ''' </summary>
                Public Property AUTOWFSTADRS As Integer
                    Get
                        ' Integer read of AUTOWFSTADRS.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTADRSColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into AUTOWFSTADRSColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTADRSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AUTOWFSTDOVE
                ''' </summary>
                Public Property AUTOWFSTDOVE As Integer
                    Get
                        ' Reads AUTOWFSTDOVE through Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTDOVEColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to AUTOWFSTDOVEColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTDOVEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.STRKE
                ''' </summary>
                Public Property STRKE As String
                    Get
                        ' STRKE is read as String through its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).STRKEColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String to STRKEColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).STRKEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGNRTAXEXTRA
                ''' </summary>
                Public Property RGNRTAXEXTRA As Integer
                    Get
                        ' Integer read through RGNRTAXEXTRAColumn.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGNRTAXEXTRAColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer with no adjustment.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGNRTAXEXTRAColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIMAXDIFFDAT
                ''' </summary>
                Public Property FRIMAXDIFFDAT As Integer
                    Get
                        ' FRIMAXDIFFDAT is read as Integer. Any limit it may represent is not
                        ' applied in this accessor.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIMAXDIFFDATColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into FRIMAXDIFFDATColumn as given.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIMAXDIFFDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.UZDELOPT
                ''' </summary>
                Public Property UZDELOPT As Integer
                    Get
                        ' Integer read of UZDELOPT through its column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).UZDELOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to UZDELOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).UZDELOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ADRSDELOPT
                ''' </summary>
                Public Property ADRSDELOPT As Integer
                    Get
                        ' ADRSDELOPT read as Integer, a separate column from UZDELOPT above.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).ADRSDELOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer to ADRSDELOPTColumn only.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).ADRSDELOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.DTABANKKTONRNOPRUEF
                ''' </summary>
                Public Property DTABANKKTONRNOPRUEF As Integer
                    Get
                        ' Reads DTABANKKTONRNOPRUEF via Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).DTABANKKTONRNOPRUEFColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer unchanged to DTABANKKTONRNOPRUEFColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).DTABANKKTONRNOPRUEFColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.EUSTEUERIDOBL
                ''' </summary>
                Public Property EUSTEUERIDOBL As Integer
                    Get
                        ' Integer read of EUSTEUERIDOBL through its own column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).EUSTEUERIDOBLColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer to EUSTEUERIDOBLColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).EUSTEUERIDOBLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.UPDATHUMB
                ''' </summary>
                Public Property UPDATHUMB As Integer
                    Get
                        ' UPDATHUMB read as Integer.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).UPDATHUMBColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to UPDATHUMBColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).UPDATHUMBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRICOPYFIRMA
                ''' </summary>
                Public Property FRICOPYFIRMA As Integer
                    Get
                        ' Reads FRICOPYFIRMA through Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRICOPYFIRMAColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into FRICOPYFIRMAColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRICOPYFIRMAColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ADRAUFBORTUCASE
                ''' </summary>
                Public Property ADRAUFBORTUCASE As Integer
                    Get
                        ' Integer read via ADRAUFBORTUCASEColumn.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).ADRAUFBORTUCASEColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to ADRAUFBORTUCASEColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).ADRAUFBORTUCASEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.K08STAFFELID
                ''' </summary>
                Public Property K08STAFFELID As String
                    Get
                        ' K08STAFFELID is read as String through its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).K08STAFFELIDColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into K08STAFFELIDColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).K08STAFFELIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIANLFRA
                ''' </summary>
                Public Property FRIANLFRA As Integer
                    Get
                        ' Integer read of FRIANLFRA.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIANLFRAColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer into FRIANLFRAColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIANLFRAColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGGAENDG
                ''' </summary>
                Public Property RGGAENDG As Integer
                    Get
                        ' Reads RGGAENDG via Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGGAENDGColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into RGGAENDGColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGGAENDGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.K08MINEWID
                ''' </summary>
                Public Property K08MINEWID As String
                    Get
                        ' String read of K08MINEWID through its column.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).K08MINEWIDColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to K08MINEWIDColumn without validation.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).K08MINEWIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ECMLLSERV
                ''' </summary>
                Public Property ECMLLSERV As String
                    Get
                        ' ECMLLSERV is read as String. The ECMLL-prefixed properties that follow
                        ' each have their own column.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).ECMLLSERVColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into ECMLLSERVColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).ECMLLSERVColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ECMLLPORT
                ''' </summary>
                Public Property ECMLLPORT As Double
                    Get
                        ' ECMLLPORT is declared Double rather than Integer, so the read uses
                        ' Get(Of Double) and callers receive a Double.
                        Return Me.Get(Of Double)(DirectCast(_container, K000View.K000Table).ECMLLPORTColumn)
                    End Get
                    Set(value As Double)
                        ' The Double is stored as given, with no conversion to a whole number and
                        ' no range check in this accessor.
                        Me.Set(Of Double)(DirectCast(_container, K000View.K000Table).ECMLLPORTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ECMLLPROT
                ''' </summary>
                Public Property ECMLLPROT As String
                    Get
                        ' Reads ECMLLPROT as String through its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).ECMLLPROTColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to ECMLLPROTColumn.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).ECMLLPROTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ECMLLUSER
                ''' </summary>
                Public Property ECMLLUSER As String
                    Get
                        ' String read of ECMLLUSER.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).ECMLLUSERColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into ECMLLUSERColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).ECMLLUSERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ECMLLPSWD
                ''' </summary>
                Public Property ECMLLPSWD As String
                    Get
                        ' ECMLLPSWD is read as String through the same Get path as the other text
                        ' columns. No transformation is applied in this accessor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).ECMLLPSWDColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to ECMLLPSWDColumn exactly as assigned.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).ECMLLPSWDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ECMLLSCRI
                ''' </summary>
                Public Property ECMLLSCRI As String
                    Get
                        ' Reads ECMLLSCRI as String.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).ECMLLSCRIColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into ECMLLSCRIColumn.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).ECMLLSCRIColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AKTEWFST
                ''' </summary>
                Public Property AKTEWFST As String
                    Get
                        ' AKTEWFST is a String column, while the AUTOWFST-prefixed properties are
                        ' Integer. Use the matching type when assigning.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).AKTEWFSTColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to AKTEWFSTColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).AKTEWFSTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.GEBSORTKYOPT
                ''' </summary>
                Public Property GEBSORTKYOPT As Integer
                    Get
                        ' Integer read of GEBSORTKYOPT through its column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).GEBSORTKYOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into GEBSORTKYOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).GEBSORTKYOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.K08AKOSID
                ''' </summary>
                Public Property K08AKOSID As String
                    Get
                        ' K08AKOSID is read as String via Get(Of String).
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).K08AKOSIDColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to K08AKOSIDColumn without checks.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).K08AKOSIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRISTRANL
                ''' </summary>
                Public Property FRISTRANL As Integer
                    Get
                        ' Reads FRISTRANL as Integer.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRISTRANLColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into FRISTRANLColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRISTRANLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRIENDANZ
                ''' </summary>
                Public Property FRIENDANZ As Integer
                    Get
                        ' Integer read of FRIENDANZ through the owning table's column member.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRIENDANZColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer unchanged, with no lower or upper bound in this
                        ' accessor.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRIENDANZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.V12NOCHNG
                ''' </summary>
                Public Property V12NOCHNG As Integer
                    Get
                        ' V12NOCHNG is read as Integer.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).V12NOCHNGColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into V12NOCHNGColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).V12NOCHNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGEINZELOP
                ''' </summary>
                Public Property RGEINZELOP As Integer
                    Get
                        ' Reads RGEINZELOP via Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGEINZELOPColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to RGEINZELOPColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGEINZELOPColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.TAXZHLZIELMAX
                ''' </summary>
                Public Property TAXZHLZIELMAX As Integer
                    Get
                        ' TAXZHLZIELMAX read as Integer, stored separately from TAXZHLZIELRGDT
                        ' earlier in this class.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).TAXZHLZIELMAXColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes only TAXZHLZIELMAXColumn. No comparison with any other column
                        ' happens here.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).TAXZHLZIELMAXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AUTOWFSTC21
                ''' </summary>
                Public Property AUTOWFSTC21 As Integer
                    Get
                        ' Integer read of AUTOWFSTC21 through its own column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTC21Column)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to AUTOWFSTC21Column.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTC21Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.PASSWDELAKTEOPT
                ''' </summary>
                Public Property PASSWDELAKTEOPT As Integer
                    Get
                        ' Reads PASSWDELAKTEOPT as Integer, one of three PASSWDEL-prefixed
                        ' columns, each accessed independently.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).PASSWDELAKTEOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into PASSWDELAKTEOPTColumn only.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).PASSWDELAKTEOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.VERPROBC17
                ''' </summary>
                Public Property VERPROBC17 As Integer
                    Get
                        ' VERPROBC17 read via Get(Of Integer), a different column from VERPROBC16.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).VERPROBC17Column)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to VERPROBC17Column.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).VERPROBC17Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.MAGEMITNULL
                ''' </summary>
                Public Property MAGEMITNULL As Integer
                    Get
                        ' Integer read of MAGEMITNULL.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).MAGEMITNULLColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into MAGEMITNULLColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).MAGEMITNULLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ANSICHTC17
                ''' </summary>
                Public Property ANSICHTC17 As Integer
                    Get
                        ' Reads ANSICHTC17 through Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).ANSICHTC17Column)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to ANSICHTC17Column.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).ANSICHTC17Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.DOVEWFST
                ''' </summary>
                Public Property DOVEWFST As String
                    Get
                        ' DOVEWFST is read as String through its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).DOVEWFSTColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into DOVEWFSTColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).DOVEWFSTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.FRILIMAN
                ''' </summary>
                Public Property FRILIMAN As Integer
                    Get
                        ' Integer read of FRILIMAN.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).FRILIMANColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to FRILIMANColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).FRILIMANColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ERMLIEFERANT
                ''' </summary>
                Public Property ERMLIEFERANT As Integer
                    Get
                        ' Reads ERMLIEFERANT as Integer.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).ERMLIEFERANTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into ERMLIEFERANTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).ERMLIEFERANTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.AUTOWFSTC08
                ''' </summary>
                Public Property AUTOWFSTC08 As Integer
                    Get
                        ' Integer read of AUTOWFSTC08.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTC08Column)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to AUTOWFSTC08Column.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).AUTOWFSTC08Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.TAXWBERENTF
                ''' </summary>
                Public Property TAXWBERENTF As Integer
                    Get
                        ' Reads TAXWBERENTF via Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).TAXWBERENTFColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into TAXWBERENTFColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).TAXWBERENTFColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.WPMDEFAULT
                ''' </summary>
                Public Property WPMDEFAULT As Integer
                    Get
                        ' WPMDEFAULT read as Integer through its column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).WPMDEFAULTColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to WPMDEFAULTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).WPMDEFAULTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.GBZKNDNR
                ''' </summary>
                Public Property GBZKNDNR As String
                    Get
                        ' GBZKNDNR is read as String.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).GBZKNDNRColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into GBZKNDNRColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).GBZKNDNRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.GBZSHAREDSECRET
                ''' </summary>
                Public Property GBZSHAREDSECRET As String
                    Get
                        ' GBZSHAREDSECRET is read as a plain String through Get(Of String). This
                        ' accessor does not encode or decode it.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).GBZSHAREDSECRETColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the assigned String to GBZSHAREDSECRETColumn exactly as given.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).GBZSHAREDSECRETColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.OP4STORG
                ''' </summary>
                Public Property OP4STORG As Integer
                    Get
                        ' Integer read of OP4STORG.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).OP4STORGColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into OP4STORGColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).OP4STORGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.ERFAKFAM
                ''' </summary>
                Public Property ERFAKFAM As Integer
                    Get
                        ' Reads ERFAKFAM through Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).ERFAKFAMColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to ERFAKFAMColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).ERFAKFAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGANT101SAV
                ''' </summary>
                Public Property RGANT101SAV As Integer
                    Get
                        ' Integer read of RGANT101SAV.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGANT101SAVColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into RGANT101SAVColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGANT101SAVColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.PASSWDELDOVEOPT
                ''' </summary>
                Public Property PASSWDELDOVEOPT As Integer
                    Get
                        ' PASSWDELDOVEOPT read as Integer, independent of PASSWDELAKTEOPT and
                        ' PASSWDELADRSOPT.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).PASSWDELDOVEOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes only PASSWDELDOVEOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).PASSWDELDOVEOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.DOVEBSTEXTEMA
                ''' </summary>
                Public Property DOVEBSTEXTEMA As String
                    Get
                        ' DOVEBSTEXTEMA is read as String through its column.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).DOVEBSTEXTEMAColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to DOVEBSTEXTEMAColumn without alteration.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).DOVEBSTEXTEMAColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.UZPUNIOPT
                ''' </summary>
                Public Property UZPUNIOPT As Integer
                    Get
                        ' Integer read of UZPUNIOPT.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).UZPUNIOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into UZPUNIOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).UZPUNIOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.NOALERTWORD2NDINSTANCE
                ''' </summary>
                Public Property NOALERTWORD2NDINSTANCE As Integer
                    Get
                        ' Reads NOALERTWORD2NDINSTANCE via Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).NOALERTWORD2NDINSTANCEColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to NOALERTWORD2NDINSTANCEColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).NOALERTWORD2NDINSTANCEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGVERMOPT
                ''' </summary>
                Public Property RGVERMOPT As Integer
                    Get
                        ' Integer read of RGVERMOPT.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGVERMOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into RGVERMOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGVERMOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RAVOPT
                ''' </summary>
                Public Property RAVOPT As Integer
                    Get
                        ' RAVOPT is read as Integer, separate from RAVTAXOPT and RAVABRCD.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RAVOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes only RAVOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RAVOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RAVTAXOPT
                ''' </summary>
                Public Property RAVTAXOPT As Integer
                    Get
                        ' Reads RAVTAXOPT through Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RAVTAXOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to RAVTAXOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RAVTAXOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.IDSDOMARTFELDINFOID
                ''' </summary>
                Public Property IDSDOMARTFELDINFOID As String
                    Get
                        ' IDSDOMARTFELDINFOID is read as String via its column descriptor.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).IDSDOMARTFELDINFOIDColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into IDSDOMARTFELDINFOIDColumn unchanged.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).IDSDOMARTFELDINFOIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.LKOSRESETAUTO
                ''' </summary>
                Public Property LKOSRESETAUTO As Integer
                    Get
                        ' Integer read of LKOSRESETAUTO.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).LKOSRESETAUTOColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to LKOSRESETAUTOColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).LKOSRESETAUTOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RAVABRCD
                ''' </summary>
                Public Property RAVABRCD As String
                    Get
                        ' RAVABRCD is a String column, unlike the Integer RAVOPT and RAVTAXOPT.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).RAVABRCDColumn)
                    End Get
                    Set(value As String)
                        ' Writes the String into RAVABRCDColumn.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).RAVABRCDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.TAXNEXTDUEID
                ''' </summary>
                Public Property TAXNEXTDUEID As String
                    Get
                        ' Reads TAXNEXTDUEID as String.
                        Return Me.Get(Of String)(DirectCast(_container, K000View.K000Table).TAXNEXTDUEIDColumn)
                    End Get
                    Set(value As String)
                        ' Forwards the String to TAXNEXTDUEIDColumn without checks.
                        Me.Set(Of String)(DirectCast(_container, K000View.K000Table).TAXNEXTDUEIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.LKOSUZDLG
                ''' </summary>
                Public Property LKOSUZDLG As Integer
                    Get
                        ' Integer read of LKOSUZDLG.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).LKOSUZDLGColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into LKOSUZDLGColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).LKOSUZDLGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.DOCNAMECHANGEFILENAME
                ''' </summary>
                Public Property DOCNAMECHANGEFILENAME As Integer
                    Get
                        ' DOCNAMECHANGEFILENAME is read as Integer through its column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).DOCNAMECHANGEFILENAMEColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to DOCNAMECHANGEFILENAMEColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).DOCNAMECHANGEFILENAMEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.PDFPERPRINTER
                ''' </summary>
                Public Property PDFPERPRINTER As Integer
                    Get
                        ' Reads PDFPERPRINTER via Get(Of Integer).
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).PDFPERPRINTERColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes the Integer into PDFPERPRINTERColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).PDFPERPRINTERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.RGWKPOPT
                ''' </summary>
                Public Property RGWKPOPT As Integer
                    Get
                        ' Integer read of RGWKPOPT.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).RGWKPOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to RGWKPOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).RGWKPOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.PASSWDELADRSOPT
                ''' </summary>
                Public Property PASSWDELADRSOPT As Integer
                    Get
                        ' PASSWDELADRSOPT read as Integer through its own column.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).PASSWDELADRSOPTColumn)
                    End Get
                    Set(value As Integer)
                        ' Writes only PASSWDELADRSOPTColumn.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).PASSWDELADRSOPTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IK000.EXTDOCNOTOPEN
                ''' </summary>
                Public Property EXTDOCNOTOPEN As Integer
                    Get
                        ' EXTDOCNOTOPEN is read as Integer through the same cast-then-Get path as
                        ' the properties above, so it shares their requirement that _container be
                        ' a K000Table.
                        Return Me.Get(Of Integer)(DirectCast(_container, K000View.K000Table).EXTDOCNOTOPENColumn)
                    End Get
                    Set(value As Integer)
                        ' Forwards the Integer to EXTDOCNOTOPENColumn with no range check.
                        Me.Set(Of Integer)(DirectCast(_container, K000View.K000Table).EXTDOCNOTOPENColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
