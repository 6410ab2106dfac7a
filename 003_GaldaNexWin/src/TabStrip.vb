' Extends the FarPoint Spread tab strip with two settings, TabStripRatio and TabStripPolicy, each
' stored in a plain field and carrying designer category and description attributes.
Option Explicit On 
Option Strict On 

Imports FarPoint.Win.Spread
Imports System.ComponentModel

Public Class TabStrip
    Inherits FarPoint.Win.Spread.TabStrip

    Dim m_TabStripPolicy As TabStripPolicy = TabStripPolicy.Never
    ''' <summary>
    ''' Starts at 0.5; the setter stores any Double as given, with no range check.
    ''' </summary>
    Dim m_TabStripRatio As Double = 0.5

    <Category("Misc"), Description("Gets or sets the width of the tab strip for this DataBook expressed as a percentage of the overall horizontal scroll bar width.")> Public Property TabStripRatio() As Double
        Get
            Return m_TabStripRatio
        End Get
        Set(ByVal Value As Double)
            m_TabStripRatio = Value
        End Set
    End Property

    <Category("Misc"), Description("Gets or sets the display policy for the sheet tab strip for this DataBook.")> Public Property TabStripPolicy() As TabStripPolicy
        Get
            Return m_TabStripPolicy
        End Get
        Set(ByVal Value As TabStripPolicy)
            m_TabStripPolicy = Value
        End Set
    End Property

End Class
