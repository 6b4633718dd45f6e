// Stand-in for the enum C1.Win.C1FlexGrid.FileFlags (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    [System.Flags] public enum FileFlags { None = 0, IncludeFixedCells = 1, ExportMergedRanges = 2, VisibleOnly = 4, SelectedRowsOnly = 8, AsDisplayed = 16, SaveMergedRanges = 32, LoadMergedRanges = 64, NoFreezing = 128, IncludeMergedRanges = 256, OpenXml = 512 }
}
