' フォームと共有の設定を使うため、テストは順に実行する
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
