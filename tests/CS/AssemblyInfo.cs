// The tests share one process-wide setting, CAMERA_FRAMES, and open forms: they run one at a time.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
