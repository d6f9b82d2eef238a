/*
 * Pairs an int code with an Imei string, both freely settable.
 */
namespace ZenmeNix.DTO
{
    public class FuncionarioDTO
    {
        #region "Propriedades"
        public int         CodFunc          { get; set; }
        public string      Imei             { get; set; }
        #endregion

    }
}
