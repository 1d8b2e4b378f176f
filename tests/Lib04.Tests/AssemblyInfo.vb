' The tests share process-wide state (the event bus singleton and its server, the diagnostics
' configuration read by TraceSwitch and WCF), so they run one after the other.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
