namespace Torrinia.DTO
{
    /// <summary>
    /// Enum que define qual será o tipo de documento que será utilizado no Relatório.
    /// </summary>
    public enum TypeDocumentEnum
    {
        /// <summary>
        /// Tipo de documento Excel
        /// </summary>
        Excel,
    }
}
