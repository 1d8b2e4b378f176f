' Names the RabbitMQ exchange kinds fanout, direct and topic, spelled in lowercase as RabbitMQ
' spells them.
Imports System
Public Enum enumExchangeType
    fanout
    direct
    topic
End Enum
