' The program's forms share their default instances and the Setup.ini beside the program, and WinForms under Mono
' is not safe to drive from several threads: the test classes run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
