/*
 * Chooses the query set for a model: both DFS models get DFSSeriesClientQuery, and every other
 * model throws ArgumentException.
 */
using System;

namespace BRIVIRIO.IO
{
    public static class BRIVIRIOClientQueryFactory
    {
        public static BRIVIRIOClientQuery Create(ProductModel model, BRIVIRIOClient client)
        {
            switch (model)
            {
                case ProductModel.DFS_INBUILT:
                case ProductModel.DFS_01UHD:
                    // The model is not passed on, so the query uses its own fixed model.
                    return new DFSSeriesClientQuery(client);

                default:
                    throw new ArgumentException();
            }
        }
    }
}
