/*
 * Declares five settable string properties that ISensor inherits, so any ISensor implementation
 * must provide them too.
 */
namespace DTO.Interfaces
{
    public interface ISensorInfomation
    {
        string PhanXuong { get; set; }
        string SCT { get; set; }
        string ViTri { get; set; }
        string NHC { get; set; }
        string TrangThai { get; set; }
    }
}
