' WCF contract with a single operation taking bytes and returning bytes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel

<ServiceContract()> _
Public Interface ITransformService

    <OperationContract()> _
    Function Transform(ByVal data() As Byte) As Byte()

End Interface
