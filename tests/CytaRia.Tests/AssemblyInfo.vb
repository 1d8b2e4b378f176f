' The tests share process-wide state (the data provider of CytaRia.Common.CommonFunctions, the event
' bus singleton), so they run one after the other.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
