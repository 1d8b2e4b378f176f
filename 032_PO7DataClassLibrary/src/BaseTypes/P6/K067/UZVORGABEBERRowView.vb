' Exposes the five value fields of a UZVORGABEBER view row as typed String properties. Each getter
' and setter casts the inherited _container to UZVORGABEBERView and hands that view's matching
' column object to the inherited [Get] or [Set], so the row view holds no values of its own. Its
' container must therefore be a UZVORGABEBERView, or the DirectCast throws InvalidCastException,
' and the view's column properties are Nothing until its CreateColumns has run.
Option Explicit On
Option Infer On
Option Strict On

Imports System.ComponentModel

Imports ObroFen.Data

Namespace BaseTypes.P6.K067

    Partial Public Class UZVORGABEBERView


        Partial Public Class UZVORGABEBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName supplies the label that System.ComponentModel consumers such as grids
            ''' and property editors show; here it is "UZVORGABEBER_DESC" rather than the property
            ''' name, so anything matching on display names must use that text.
            ''' </summary>
            <DisplayName("UZVORGABEBER_DESC")>
            Public Property UZVORGABEBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM follow the same pattern, each with a
            ''' display name equal to its table column name.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property UZVORGABEBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("VALUEQMODE")>
            Public Property UZVORGABEBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property UZVORGABEBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Although the property is named VALUEDB, its display name is the bare text
            ''' "UZVORGABEBER"; it reads and writes the view column that wraps the table's VALUEDB
            ''' column.
            ''' </summary>
            <DisplayName("UZVORGABEBER")>
            Public Property UZVORGABEBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, UZVORGABEBERView).UZVORGABEBER_VALUEDBColumn, value)
                End Set
            End Property


        End Class


    End Class
End Namespace
