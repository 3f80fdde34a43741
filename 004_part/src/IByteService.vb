' Declares a WCF service contract whose one operation takes a byte array and returns another.
#Region "Imports"

Imports System.ServiceModel
Imports System.ServiceModel.Description

#End Region

''' <summary>
''' Byte service interface
''' </summary>
<ServiceContract()>
Public Interface IByteService

    ''' <summary>
    ''' Clients see only members marked OperationContract, so any new method needs this attribute
    ''' too.
    ''' </summary>
    <OperationContract()>
    Function Transform(ByVal data As Byte()) As Byte()

End Interface
