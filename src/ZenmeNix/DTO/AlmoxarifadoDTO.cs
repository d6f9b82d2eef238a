/*
 * Plain mutable pair of an int code and a name, without validation.
 */
namespace ZenmeNix.DTO
{
    public class AlmoxarifadoDTO
    {
        #region "Propriedades"
        public int      CodAlm              { get; set; }
        public string   NomeAlm             { get; set; }
        #endregion
    }
}
